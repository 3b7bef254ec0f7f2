Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.FNDTRNtxtCriteria5.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria5.TabIndex = 77
        Me.FNDTRNcboOperand5.Enabled = False
        Me.FNDTRNcboOperand5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand5.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand5.Location = New System.Drawing.Point(480, 144)
        Me.FNDTRNcboOperand5.Name = "FNDTRNcboOperand5"
        Me.FNDTRNcboOperand5.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand5.TabIndex = 76
        Me.FNDTRNcboDBSelect5.Enabled = False
        Me.FNDTRNcboDBSelect5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect5.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect5.Location = New System.Drawing.Point(296, 144)
        Me.FNDTRNcboDBSelect5.Name = "FNDTRNcboDBSelect5"
        Me.FNDTRNcboDBSelect5.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect5.TabIndex = 75
        Me.FNDTRNchkUse5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse5.Location = New System.Drawing.Point(280, 144)
        Me.FNDTRNchkUse5.Name = "FNDTRNchkUse5"
        Me.FNDTRNchkUse5.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse5.TabIndex = 74
        Me.FNDTRNtxtCriteria4.Enabled = False
        Me.FNDTRNtxtCriteria4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria4.Location = New System.Drawing.Point(560, 120)
        Me.FNDTRNtxtCriteria4.Name = "FNDTRNtxtCriteria4"
        Me.FNDTRNtxtCriteria4.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria4.TabIndex = 72
        Me.FNDTRNcboOperand4.Enabled = False
        Me.FNDTRNcboOperand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand4.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand4.Location = New System.Drawing.Point(480, 120)
        Me.FNDTRNcboOperand4.Name = "FNDTRNcboOperand4"
        Me.FNDTRNcboOperand4.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand4.TabIndex = 71
        Me.FNDTRNcboDBSelect4.Enabled = False
        Me.FNDTRNcboDBSelect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect4.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect4.Location = New System.Drawing.Point(296, 120)
        Me.FNDTRNcboDBSelect4.Name = "FNDTRNcboDBSelect4"
        Me.FNDTRNcboDBSelect4.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect4.TabIndex = 70
        Me.FNDTRNchkUse4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse4.Location = New System.Drawing.Point(280, 120)
        Me.FNDTRNchkUse4.Name = "FNDTRNchkUse4"
        Me.FNDTRNchkUse4.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse4.TabIndex = 69
        Me.FNDTRNtxtCriteria3.Enabled = False
        Me.FNDTRNtxtCriteria3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria3.Location = New System.Drawing.Point(560, 96)
        Me.FNDTRNtxtCriteria3.Name = "FNDTRNtxtCriteria3"
        Me.FNDTRNtxtCriteria3.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria3.TabIndex = 67
        Me.FNDTRNcboOperand3.Enabled = False
        Me.FNDTRNcboOperand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand3.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand3.Location = New System.Drawing.Point(480, 96)
        Me.FNDTRNcboOperand3.Name = "FNDTRNcboOperand3"
        Me.FNDTRNcboOperand3.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand3.TabIndex = 66
        Me.FNDTRNcboDBSelect3.Enabled = False
        Me.FNDTRNcboDBSelect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect3.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect3.Location = New System.Drawing.Point(296, 96)
        Me.FNDTRNcboDBSelect3.Name = "FNDTRNcboDBSelect3"
        Me.FNDTRNcboDBSelect3.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect3.TabIndex = 65
        Me.FNDTRNchkUse3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse3.Location = New System.Drawing.Point(280, 96)
        Me.FNDTRNchkUse3.Name = "FNDTRNchkUse3"
        Me.FNDTRNchkUse3.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse3.TabIndex = 64
        Me.FNDTRNtxtCriteria2.Enabled = False
        Me.FNDTRNtxtCriteria2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria2.Location = New System.Drawing.Point(560, 72)
        Me.FNDTRNtxtCriteria2.Name = "FNDTRNtxtCriteria2"
        Me.FNDTRNtxtCriteria2.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria2.TabIndex = 62
        Me.FNDTRNcboOperand2.Enabled = False
        Me.FNDTRNcboOperand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand2.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand2.Location = New System.Drawing.Point(480, 72)
        Me.FNDTRNcboOperand2.Name = "FNDTRNcboOperand2"
        Me.FNDTRNcboOperand2.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand2.TabIndex = 61
        Me.FNDTRNcboDBSelect2.Enabled = False
        Me.FNDTRNcboDBSelect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect2.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect2.Location = New System.Drawing.Point(296, 72)
        Me.FNDTRNcboDBSelect2.Name = "FNDTRNcboDBSelect2"
        Me.FNDTRNcboDBSelect2.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect2.TabIndex = 60
        Me.FNDTRNchkUse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse2.Location = New System.Drawing.Point(280, 72)
        Me.FNDTRNchkUse2.Name = "FNDTRNchkUse2"
        Me.FNDTRNchkUse2.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse2.TabIndex = 59
        Me.FNDTRNtxtCriteria1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria1.Location = New System.Drawing.Point(560, 48)
        Me.FNDTRNtxtCriteria1.Name = "FNDTRNtxtCriteria1"
        Me.FNDTRNtxtCriteria1.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria1.TabIndex = 58
        Me.FNDTRNcboOperand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand1.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand1.Location = New System.Drawing.Point(480, 48)
        Me.FNDTRNcboOperand1.Name = "FNDTRNcboOperand1"
        Me.FNDTRNcboOperand1.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand1.TabIndex = 57
        Me.FNDTRNcboDBSelect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect1.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect1.Location = New System.Drawing.Point(296, 48)
        Me.FNDTRNcboDBSelect1.Name = "FNDTRNcboDBSelect1"
        Me.FNDTRNcboDBSelect1.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect1.TabIndex = 56
        Me.FNDTRNchkUse1.Checked = True
        Me.FNDTRNchkUse1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FNDTRNchkUse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse1.Location = New System.Drawing.Point(280, 48)
        Me.FNDTRNchkUse1.Name = "FNDTRNchkUse1"
        Me.FNDTRNchkUse1.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse1.TabIndex = 55
        Me.FNDTRNchkUseDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUseDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUseDateRange.Location = New System.Drawing.Point(280, 216)
        Me.FNDTRNchkUseDateRange.Name = "FNDTRNchkUseDateRange"
        Me.FNDTRNchkUseDateRange.Size = New System.Drawing.Size(160, 24)
        Me.FNDTRNchkUseDateRange.TabIndex = 27
        Me.FNDTRNchkUseDateRange.Text = "Use Tow Date Range"
        Me.FNDTRNlblDropRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.DROP_RATE", True))
        Me.FNDTRNlblDropRate.Location = New System.Drawing.Point(20, 20)
        Me.FNDTRNlblDropRate.Name = "FNDTRNlblDropRate"
        Me.FNDTRNlblDropRate.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblDropRate.TabIndex = 21
        Me.FNDTRNlblDropRate.Text = "FNDTRNlblDropRate"
        Me.FNDTRNlblDropDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.DROP_DISTANCE", True))
        Me.FNDTRNlblDropDist.Location = New System.Drawing.Point(20, 20)
        Me.FNDTRNlblDropDist.Name = "FNDTRNlblDropDist"
        Me.FNDTRNlblDropDist.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblDropDist.TabIndex = 20
        Me.FNDTRNlblDropDist.Text = "FNDTRNlblDropDist"
        Me.FNDTRNlblPickupRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.PICKUP_RATE", True))
        Me.FNDTRNlblPickupRate.Location = New System.Drawing.Point(20, 20)
        Me.FNDTRNlblPickupRate.Name = "FNDTRNlblPickupRate"
        Me.FNDTRNlblPickupRate.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblPickupRate.TabIndex = 19
        Me.FNDTRNlblPickupRate.Text = "FNDTRNlblPickupRate"
        Me.FNDTRNlblPickupDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.PICKUP_DISTANCE", True))
        Me.FNDTRNlblPickupDist.Location = New System.Drawing.Point(20, 20)
        Me.FNDTRNlblPickupDist.Name = "FNDTRNlblPickupDist"
        Me.FNDTRNlblPickupDist.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblPickupDist.TabIndex = 18
        Me.FNDTRNlblPickupDist.Text = "FNDTRNlblPickupDist"
        Me.FNDTRNlblCollectionsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.COLLECTIONS", True))
        Me.FNDTRNlblCollectionsData.Location = New System.Drawing.Point(20, 20)
        Me.FNDTRNlblCollectionsData.Name = "FNDTRNlblCollectionsData"
        Me.FNDTRNlblCollectionsData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblCollectionsData.TabIndex = 17
        Me.FNDTRNlblCollectionsData.Text = "FNDTRNlblCollectionsData"
        Me.FNDTRNlblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNlblEndDate.Location = New System.Drawing.Point(8, 72)
        Me.FNDTRNlblEndDate.Name = "FNDTRNlblEndDate"
        Me.FNDTRNlblEndDate.Size = New System.Drawing.Size(176, 16)
        Me.FNDTRNlblEndDate.TabIndex = 16
        Me.FNDTRNlblEndDate.Text = "End Date"
        Me.FNDTRNlblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNlblStartDate.Location = New System.Drawing.Point(8, 24)
        Me.FNDTRNlblStartDate.Name = "FNDTRNlblStartDate"
        Me.FNDTRNlblStartDate.Size = New System.Drawing.Size(100, 16)
        Me.FNDTRNlblStartDate.TabIndex = 15
        Me.FNDTRNlblStartDate.Text = "Start Date"
        Me.FNDTRNdtpEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNdtpEndDate.Location = New System.Drawing.Point(8, 88)
        Me.FNDTRNdtpEndDate.Name = "FNDTRNdtpEndDate"
        Me.FNDTRNdtpEndDate.Size = New System.Drawing.Size(192, 20)
        Me.FNDTRNdtpEndDate.TabIndex = 3
        Me.FNDTRNdtpStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNdtpStartDate.Location = New System.Drawing.Point(8, 40)
        Me.FNDTRNdtpStartDate.Name = "FNDTRNdtpStartDate"
        Me.FNDTRNdtpStartDate.Size = New System.Drawing.Size(192, 20)
        Me.FNDTRNdtpStartDate.TabIndex = 2
        Me.FNDTRNbtnDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnDateRange.Location = New System.Drawing.Point(96, 120)
        Me.FNDTRNbtnDateRange.Name = "FNDTRNbtnDateRange"
        Me.FNDTRNbtnDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDTRNbtnDateRange.TabIndex = 5
        Me.FNDTRNbtnDateRange.Text = "TOW DATE RANGE"
        Me.FNDTRNbtnDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnDate.Location = New System.Drawing.Point(8, 120)
        Me.FNDTRNbtnDate.Name = "FNDTRNbtnDate"
        Me.FNDTRNbtnDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDTRNbtnDate.TabIndex = 4
        Me.FNDTRNbtnDate.Text = "DATE OF TOW"
        Me.FNDTRNbtnInvoiceRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnInvoiceRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnInvoiceRange.Location = New System.Drawing.Point(96, 160)
        Me.FNDTRNbtnInvoiceRange.Name = "FNDTRNbtnInvoiceRange"
        Me.FNDTRNbtnInvoiceRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDTRNbtnInvoiceRange.TabIndex = 8
        Me.FNDTRNbtnInvoiceRange.Text = "INVOICE RANGE"
        Me.FNDTRNbtnAllInvoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnAllInvoices.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnAllInvoices.Location = New System.Drawing.Point(8, 160)
        Me.FNDTRNbtnAllInvoices.Name = "FNDTRNbtnAllInvoices"
        Me.FNDTRNbtnAllInvoices.Size = New System.Drawing.Size(88, 40)
        Me.FNDTRNbtnAllInvoices.TabIndex = 6
        Me.FNDTRNbtnAllInvoices.Text = "ALL INVOICES"
        Me.FNDTRNbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnQuickFind.Image = CType(resources.GetObject("FNDTRNbtnQuickFind.Image"), System.Drawing.Image)
        Me.FNDTRNbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FNDTRNbtnQuickFind.Location = New System.Drawing.Point(640, 16)
        Me.FNDTRNbtnQuickFind.Name = "FNDTRNbtnQuickFind"
        Me.FNDTRNbtnQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.FNDTRNbtnQuickFind.TabIndex = 1
        Me.FNDTRNbtnQuickFind.Text = "QUICK FIND"
        Me.FNDTRNbtnQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FNDTRNbtnQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FNDTRNtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtQuickFind.Location = New System.Drawing.Point(480, 16)
        Me.FNDTRNtxtQuickFind.Name = "FNDTRNtxtQuickFind"
        Me.FNDTRNtxtQuickFind.Size = New System.Drawing.Size(160, 20)
        Me.FNDTRNtxtQuickFind.TabIndex = 0
        Me.FNDTRNtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TPDispatchSearch
        '
        Me.TPDispatchSearch.Controls.Add(Me.GroupBox19)
        Me.TPDispatchSearch.Location = New System.Drawing.Point(4, 22)
        Me.TPDispatchSearch.Name = "TPDispatchSearch"
        Me.TPDispatchSearch.Size = New System.Drawing.Size(776, 477)
        Me.TPDispatchSearch.TabIndex = 2
        Me.TPDispatchSearch.Text = "Dispatch Search"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.GroupBox18)
        Me.GroupBox19.Controls.Add(Me.FNDDSPgbxCriteria)
        Me.GroupBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox19.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox19.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(776, 477)
        Me.GroupBox19.TabIndex = 6
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "TALVETIA Tow Administrator"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.FNDDSPcboPrintReport)
        Me.GroupBox18.Controls.Add(Me.FNDDSPbtnPrintReport)
        Me.GroupBox18.Controls.Add(Me.FNDDSPlblCurrentQuery)
        Me.GroupBox18.Controls.Add(Me.FNDDSPbtnDetails)
        Me.GroupBox18.Controls.Add(Me.FNDDSPlvwFindSum)
        Me.GroupBox18.Controls.Add(Me.FNDDSPlblQueryType)
        Me.GroupBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 264)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(770, 210)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Dispatch Search Results"
        '
        'FNDDSPcboPrintReport
        '
        Me.FNDDSPcboPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboPrintReport.Items.AddRange(New Object() {"Print Summary", "Bulk Update", "Export to CSV"})
        Me.FNDDSPcboPrintReport.Location = New System.Drawing.Point(576, 24)
        Me.FNDDSPcboPrintReport.Name = "FNDDSPcboPrintReport"
        Me.FNDDSPcboPrintReport.Size = New System.Drawing.Size(152, 23)
        Me.FNDDSPcboPrintReport.TabIndex = 171
        '
        'FNDDSPbtnPrintReport
        '
        Me.FNDDSPbtnPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnPrintReport.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnPrintReport.Image = CType(resources.GetObject("FNDDSPbtnPrintReport.Image"), System.Drawing.Image)
        Me.FNDDSPbtnPrintReport.Location = New System.Drawing.Point(728, 24)
        Me.FNDDSPbtnPrintReport.Name = "FNDDSPbtnPrintReport"
        Me.FNDDSPbtnPrintReport.Size = New System.Drawing.Size(32, 24)
        Me.FNDDSPbtnPrintReport.TabIndex = 170
        '
        'FNDDSPlblCurrentQuery
        '
        Me.FNDDSPlblCurrentQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlblCurrentQuery.ForeColor = System.Drawing.Color.Black
        Me.FNDDSPlblCurrentQuery.Location = New System.Drawing.Point(120, 16)
        Me.FNDDSPlblCurrentQuery.Name = "FNDDSPlblCurrentQuery"
        Me.FNDDSPlblCurrentQuery.Size = New System.Drawing.Size(112, 32)
        Me.FNDDSPlblCurrentQuery.TabIndex = 144
        Me.FNDDSPlblCurrentQuery.Text = "Current Query :"
        Me.FNDDSPlblCurrentQuery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FNDDSPbtnDetails
        '
        Me.FNDDSPbtnDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnDetails.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnDetails.Location = New System.Drawing.Point(8, 24)
        Me.FNDDSPbtnDetails.Name = "FNDDSPbtnDetails"
        Me.FNDDSPbtnDetails.Size = New System.Drawing.Size(104, 26)
        Me.FNDDSPbtnDetails.TabIndex = 11
        Me.FNDDSPbtnDetails.Text = "CALL DETAILS"
        '
        'FNDDSPlvwFindSum
        '
        Me.FNDDSPlvwFindSum.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FNDDSPlvwFindSum.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FNDcolDSPCallNumber, Me.FNDcolDSPLicense, Me.FNDcolDSPVIN, Me.FNDcolDSPMake, Me.FNDcolDSPModel, Me.FNDcolDSPYear, Me.FNDcolDSPColor, Me.FNDcolDSPBillingName, Me.FNDcolDSPReqPickup, Me.FNDcolDSPActPickup})
        Me.FNDDSPlvwFindSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlvwFindSum.FullRowSelect = True
        Me.FNDDSPlvwFindSum.GridLines = True
        Me.FNDDSPlvwFindSum.HideSelection = False
        Me.FNDDSPlvwFindSum.Location = New System.Drawing.Point(3, 56)
        Me.FNDDSPlvwFindSum.MultiSelect = False
        Me.FNDDSPlvwFindSum.Name = "FNDDSPlvwFindSum"
        Me.FNDDSPlvwFindSum.Size = New System.Drawing.Size(764, 151)
        Me.FNDDSPlvwFindSum.TabIndex = 2
        Me.FNDDSPlvwFindSum.UseCompatibleStateImageBehavior = False
        Me.FNDDSPlvwFindSum.View = System.Windows.Forms.View.Details
        '
        'FNDcolDSPCallNumber
        '
        Me.FNDcolDSPCallNumber.Text = "CALL NUMBER"
        Me.FNDcolDSPCallNumber.Width = 120
        '
        'FNDcolDSPLicense
        '
        Me.FNDcolDSPLicense.Text = "LICENSE"
        Me.FNDcolDSPLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPLicense.Width = 100
        '
        'FNDcolDSPVIN
        '
        Me.FNDcolDSPVIN.Text = "VIN"
        Me.FNDcolDSPVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPVIN.Width = 160
        '
        'FNDcolDSPMake
        '
        Me.FNDcolDSPMake.Text = "MAKE"
        Me.FNDcolDSPMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPMake.Width = 100
        '
        'FNDcolDSPModel
        '
        Me.FNDcolDSPModel.Text = "MODEL"
        Me.FNDcolDSPModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPModel.Width = 120
        '
        'FNDcolDSPYear
        '
        Me.FNDcolDSPYear.Text = "YEAR"
        Me.FNDcolDSPYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FNDcolDSPColor
        '
        Me.FNDcolDSPColor.Text = "COLOR"
        Me.FNDcolDSPColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPColor.Width = 80
        '
        'FNDcolDSPBillingName
        '
        Me.FNDcolDSPBillingName.Text = "BILLING NAME"
        Me.FNDcolDSPBillingName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPBillingName.Width = 140
        '
        'FNDcolDSPReqPickup
        '
        Me.FNDcolDSPReqPickup.Text = "REQ PICKUP TIME"
        Me.FNDcolDSPReqPickup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPReqPickup.Width = 130
        '
        'FNDcolDSPActPickup
        '
        Me.FNDcolDSPActPickup.Text = "ACT PICKUP TIME"
        Me.FNDcolDSPActPickup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDcolDSPActPickup.Width = 130
        '
        'FNDDSPlblQueryType
        '
        Me.FNDDSPlblQueryType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlblQueryType.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPlblQueryType.Location = New System.Drawing.Point(232, 16)
        Me.FNDDSPlblQueryType.Name = "FNDDSPlblQueryType"
        Me.FNDDSPlblQueryType.Size = New System.Drawing.Size(336, 40)
        Me.FNDDSPlblQueryType.TabIndex = 25
        Me.FNDDSPlblQueryType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FNDDSPlblQueryType.UseMnemonic = False
        '
        'FNDDSPgbxCriteria
        '
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnRequestedDateRange)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnDropDate)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnDropDateRange)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnRequestedDate)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkCurrentInventory)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkOR7)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkOR6)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkOR5)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkOR4)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkOR3)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkOR2)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblUse)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblOr)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnExecuteSearch)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria7)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand7)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect7)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse7)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria6)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand6)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect6)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse6)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria5)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand5)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect5)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse5)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria4)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand4)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect4)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse4)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria3)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand3)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect3)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse3)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria2)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand2)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect2)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse2)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtCriteria1)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboOperand1)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPcboDBSelect1)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUse1)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPchkUseDateRange)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPtxtQuickFind)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblPickupTimeActData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblPickupTimeEstData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblDropTimeActData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblDropTimeEstData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblDropAddressData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblPickupAddressData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblStatusData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblCallNumberData)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblEnd)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPlblStart)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPdtpEndDate)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPdtpStartDate)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnPickupDate)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnPickupDateRange)
        Me.FNDDSPgbxCriteria.Controls.Add(Me.FNDDSPbtnQuickFind)
        Me.FNDDSPgbxCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.FNDDSPgbxCriteria.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FNDDSPgbxCriteria.Location = New System.Drawing.Point(3, 18)
        Me.FNDDSPgbxCriteria.Name = "FNDDSPgbxCriteria"
        Me.FNDDSPgbxCriteria.Size = New System.Drawing.Size(770, 246)
        Me.FNDDSPgbxCriteria.TabIndex = 4
        Me.FNDDSPgbxCriteria.TabStop = False
        Me.FNDDSPgbxCriteria.Text = "Dispatch Seach Criteria"
        '
        'FNDDSPbtnRequestedDateRange
        '
        Me.FNDDSPbtnRequestedDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnRequestedDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnRequestedDateRange.Location = New System.Drawing.Point(8, 160)
        Me.FNDDSPbtnRequestedDateRange.Name = "FNDDSPbtnRequestedDateRange"
        Me.FNDDSPbtnRequestedDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDDSPbtnRequestedDateRange.TabIndex = 133
        Me.FNDDSPbtnRequestedDateRange.Text = "REQUESTED DATE RANGE"
        '
        'FNDDSPbtnDropDate
        '
        Me.FNDDSPbtnDropDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnDropDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnDropDate.Location = New System.Drawing.Point(184, 120)
        Me.FNDDSPbtnDropDate.Name = "FNDDSPbtnDropDate"
        Me.FNDDSPbtnDropDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDDSPbtnDropDate.TabIndex = 131
        Me.FNDDSPbtnDropDate.Text = "DROP DATE"
        '
        'FNDDSPbtnDropDateRange
        '
        Me.FNDDSPbtnDropDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnDropDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnDropDateRange.Location = New System.Drawing.Point(184, 160)
        Me.FNDDSPbtnDropDateRange.Name = "FNDDSPbtnDropDateRange"
        Me.FNDDSPbtnDropDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDDSPbtnDropDateRange.TabIndex = 132
        Me.FNDDSPbtnDropDateRange.Text = "DROP DATE RANGE"
        '
        'FNDDSPbtnRequestedDate
        '
        Me.FNDDSPbtnRequestedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnRequestedDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnRequestedDate.Location = New System.Drawing.Point(8, 120)
        Me.FNDDSPbtnRequestedDate.Name = "FNDDSPbtnRequestedDate"
        Me.FNDDSPbtnRequestedDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDDSPbtnRequestedDate.TabIndex = 130
        Me.FNDDSPbtnRequestedDate.Text = "REQUESTED PICKUP DATE"
        '
        'FNDDSPchkCurrentInventory
        '
        Me.FNDDSPchkCurrentInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkCurrentInventory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkCurrentInventory.Location = New System.Drawing.Point(440, 216)
        Me.FNDDSPchkCurrentInventory.Name = "FNDDSPchkCurrentInventory"
        Me.FNDDSPchkCurrentInventory.Size = New System.Drawing.Size(176, 24)
        Me.FNDDSPchkCurrentInventory.TabIndex = 129
        Me.FNDDSPchkCurrentInventory.Text = "Search Active Calls Only"
        '
        'FNDDSPchkOR7
        '
        Me.FNDDSPchkOR7.Enabled = False
        Me.FNDDSPchkOR7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkOR7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkOR7.Location = New System.Drawing.Point(744, 192)
        Me.FNDDSPchkOR7.Name = "FNDDSPchkOR7"
        Me.FNDDSPchkOR7.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkOR7.TabIndex = 127
        '
        'FNDDSPchkOR6
        '
        Me.FNDDSPchkOR6.Enabled = False
        Me.FNDDSPchkOR6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkOR6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkOR6.Location = New System.Drawing.Point(744, 168)
        Me.FNDDSPchkOR6.Name = "FNDDSPchkOR6"
        Me.FNDDSPchkOR6.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkOR6.TabIndex = 120
        '
        'FNDDSPchkOR5
        '
        Me.FNDDSPchkOR5.Enabled = False
        Me.FNDDSPchkOR5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkOR5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkOR5.Location = New System.Drawing.Point(744, 144)
        Me.FNDDSPchkOR5.Name = "FNDDSPchkOR5"
        Me.FNDDSPchkOR5.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkOR5.TabIndex = 115
        '
        'FNDDSPchkOR4
        '
        Me.FNDDSPchkOR4.Enabled = False
        Me.FNDDSPchkOR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkOR4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkOR4.Location = New System.Drawing.Point(744, 120)
        Me.FNDDSPchkOR4.Name = "FNDDSPchkOR4"
        Me.FNDDSPchkOR4.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkOR4.TabIndex = 110
        '
        'FNDDSPchkOR3
        '
        Me.FNDDSPchkOR3.Enabled = False
        Me.FNDDSPchkOR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkOR3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkOR3.Location = New System.Drawing.Point(744, 96)
        Me.FNDDSPchkOR3.Name = "FNDDSPchkOR3"
        Me.FNDDSPchkOR3.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkOR3.TabIndex = 105
        '
        'FNDDSPchkOR2
        '
        Me.FNDDSPchkOR2.Enabled = False
        Me.FNDDSPchkOR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkOR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkOR2.Location = New System.Drawing.Point(744, 72)
        Me.FNDDSPchkOR2.Name = "FNDDSPchkOR2"
        Me.FNDDSPchkOR2.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkOR2.TabIndex = 100
        '
        'FNDDSPlblUse
        '
        Me.FNDDSPlblUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlblUse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPlblUse.Location = New System.Drawing.Point(272, 32)
        Me.FNDDSPlblUse.Name = "FNDDSPlblUse"
        Me.FNDDSPlblUse.Size = New System.Drawing.Size(192, 16)
        Me.FNDDSPlblUse.TabIndex = 125
        Me.FNDDSPlblUse.Text = "USE     Select Custom Search Criteria"
        '
        'FNDDSPlblOr
        '
        Me.FNDDSPlblOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPlblOr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPlblOr.Location = New System.Drawing.Point(736, 32)
        Me.FNDDSPlblOr.Name = "FNDDSPlblOr"
        Me.FNDDSPlblOr.Size = New System.Drawing.Size(24, 16)
        Me.FNDDSPlblOr.TabIndex = 121
        Me.FNDDSPlblOr.Text = "OR"
        Me.FNDDSPlblOr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FNDDSPbtnExecuteSearch
        '
        Me.FNDDSPbtnExecuteSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPbtnExecuteSearch.ForeColor = System.Drawing.Color.Navy
        Me.FNDDSPbtnExecuteSearch.Image = CType(resources.GetObject("FNDDSPbtnExecuteSearch.Image"), System.Drawing.Image)
        Me.FNDDSPbtnExecuteSearch.Location = New System.Drawing.Point(622, 216)
        Me.FNDDSPbtnExecuteSearch.Name = "FNDDSPbtnExecuteSearch"
        Me.FNDDSPbtnExecuteSearch.Size = New System.Drawing.Size(138, 26)
        Me.FNDDSPbtnExecuteSearch.TabIndex = 128
        Me.FNDDSPbtnExecuteSearch.Text = "EXECUTE SEARCH"
        Me.FNDDSPbtnExecuteSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FNDDSPbtnExecuteSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FNDDSPtxtCriteria7
        '
        Me.FNDDSPtxtCriteria7.Enabled = False
        Me.FNDDSPtxtCriteria7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria7.Location = New System.Drawing.Point(560, 192)
        Me.FNDDSPtxtCriteria7.Name = "FNDDSPtxtCriteria7"
        Me.FNDDSPtxtCriteria7.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria7.TabIndex = 126
        '
        'FNDDSPcboOperand7
        '
        Me.FNDDSPcboOperand7.Enabled = False
        Me.FNDDSPcboOperand7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand7.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand7.Location = New System.Drawing.Point(480, 192)
        Me.FNDDSPcboOperand7.Name = "FNDDSPcboOperand7"
        Me.FNDDSPcboOperand7.Size = New System.Drawing.Size(80, 21)
        Me.FNDDSPcboOperand7.TabIndex = 124
        '
        'FNDDSPcboDBSelect7
        '
        Me.FNDDSPcboDBSelect7.Enabled = False
        Me.FNDDSPcboDBSelect7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect7.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect7.Location = New System.Drawing.Point(296, 192)
        Me.FNDDSPcboDBSelect7.Name = "FNDDSPcboDBSelect7"
        Me.FNDDSPcboDBSelect7.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect7.TabIndex = 123
        '
        'FNDDSPchkUse7
        '
        Me.FNDDSPchkUse7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse7.Location = New System.Drawing.Point(280, 192)
        Me.FNDDSPchkUse7.Name = "FNDDSPchkUse7"
        Me.FNDDSPchkUse7.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse7.TabIndex = 122
        '
        'FNDDSPtxtCriteria6
        '
        Me.FNDDSPtxtCriteria6.Enabled = False
        Me.FNDDSPtxtCriteria6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria6.Location = New System.Drawing.Point(560, 168)
        Me.FNDDSPtxtCriteria6.Name = "FNDDSPtxtCriteria6"
        Me.FNDDSPtxtCriteria6.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria6.TabIndex = 119
        '
        'FNDDSPcboOperand6
        '
        Me.FNDDSPcboOperand6.Enabled = False
        Me.FNDDSPcboOperand6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand6.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand6.Location = New System.Drawing.Point(480, 168)
        Me.FNDDSPcboOperand6.Name = "FNDDSPcboOperand6"
        Me.FNDDSPcboOperand6.Size = New System.Drawing.Size(80, 21)
        Me.FNDDSPcboOperand6.TabIndex = 118
        '
        'FNDDSPcboDBSelect6
        '
        Me.FNDDSPcboDBSelect6.Enabled = False
        Me.FNDDSPcboDBSelect6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect6.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect6.Location = New System.Drawing.Point(296, 168)
        Me.FNDDSPcboDBSelect6.Name = "FNDDSPcboDBSelect6"
        Me.FNDDSPcboDBSelect6.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect6.TabIndex = 117
        '
        'FNDDSPchkUse6
        '
        Me.FNDDSPchkUse6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse6.Location = New System.Drawing.Point(280, 168)
        Me.FNDDSPchkUse6.Name = "FNDDSPchkUse6"
        Me.FNDDSPchkUse6.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse6.TabIndex = 116
        '
        'FNDDSPtxtCriteria5
        '
        Me.FNDDSPtxtCriteria5.Enabled = False
        Me.FNDDSPtxtCriteria5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria5.Location = New System.Drawing.Point(560, 144)
        Me.FNDDSPtxtCriteria5.Name = "FNDDSPtxtCriteria5"
        Me.FNDDSPtxtCriteria5.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria5.TabIndex = 114
        '
        'FNDDSPcboOperand5
        '
        Me.FNDDSPcboOperand5.Enabled = False
        Me.FNDDSPcboOperand5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand5.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand5.Location = New System.Drawing.Point(480, 144)
        Me.FNDDSPcboOperand5.Name = "FNDDSPcboOperand5"
        Me.FNDDSPcboOperand5.Size = New System.Drawing.Size(80, 21)
        Me.FNDDSPcboOperand5.TabIndex = 113
        '
        'FNDDSPcboDBSelect5
        '
        Me.FNDDSPcboDBSelect5.Enabled = False
        Me.FNDDSPcboDBSelect5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect5.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect5.Location = New System.Drawing.Point(296, 144)
        Me.FNDDSPcboDBSelect5.Name = "FNDDSPcboDBSelect5"
        Me.FNDDSPcboDBSelect5.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect5.TabIndex = 112
        '
        'FNDDSPchkUse5
        '
        Me.FNDDSPchkUse5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse5.Location = New System.Drawing.Point(280, 144)
        Me.FNDDSPchkUse5.Name = "FNDDSPchkUse5"
        Me.FNDDSPchkUse5.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse5.TabIndex = 111
        '
        'FNDDSPtxtCriteria4
        '
        Me.FNDDSPtxtCriteria4.Enabled = False
        Me.FNDDSPtxtCriteria4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria4.Location = New System.Drawing.Point(560, 120)
        Me.FNDDSPtxtCriteria4.Name = "FNDDSPtxtCriteria4"
        Me.FNDDSPtxtCriteria4.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria4.TabIndex = 109
        '
        'FNDDSPcboOperand4
        '
        Me.FNDDSPcboOperand4.Enabled = False
        Me.FNDDSPcboOperand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand4.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand4.Location = New System.Drawing.Point(480, 120)
        Me.FNDDSPcboOperand4.Name = "FNDDSPcboOperand4"
        Me.FNDDSPcboOperand4.Size = New System.Drawing.Size(80, 21)
        Me.FNDDSPcboOperand4.TabIndex = 108
        '
        'FNDDSPcboDBSelect4
        '
        Me.FNDDSPcboDBSelect4.Enabled = False
        Me.FNDDSPcboDBSelect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboDBSelect4.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "CALL NUMBER", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "CURRENT STATUS", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "EMPLOYEE CODE", "INVOICE NUMBER", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE BODY", "VEHICLE COLOR"})
        Me.FNDDSPcboDBSelect4.Location = New System.Drawing.Point(296, 120)
        Me.FNDDSPcboDBSelect4.Name = "FNDDSPcboDBSelect4"
        Me.FNDDSPcboDBSelect4.Size = New System.Drawing.Size(184, 21)
        Me.FNDDSPcboDBSelect4.TabIndex = 107
        '
        'FNDDSPchkUse4
        '
        Me.FNDDSPchkUse4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPchkUse4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDDSPchkUse4.Location = New System.Drawing.Point(280, 120)
        Me.FNDDSPchkUse4.Name = "FNDDSPchkUse4"
        Me.FNDDSPchkUse4.Size = New System.Drawing.Size(16, 24)
        Me.FNDDSPchkUse4.TabIndex = 106
        '
        'FNDDSPtxtCriteria3
        '
        Me.FNDDSPtxtCriteria3.Enabled = False
        Me.FNDDSPtxtCriteria3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPtxtCriteria3.Location = New System.Drawing.Point(560, 96)
        Me.FNDDSPtxtCriteria3.Name = "FNDDSPtxtCriteria3"
        Me.FNDDSPtxtCriteria3.Size = New System.Drawing.Size(184, 20)
        Me.FNDDSPtxtCriteria3.TabIndex = 104
        '
        'FNDDSPcboOperand3
        '
        Me.FNDDSPcboOperand3.Enabled = False
        Me.FNDDSPcboOperand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDDSPcboOperand3.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDDSPcboOperand3.Location = New System.Drawing.Point(480, 96)
        Me.FNDDSPcboOperand3.Name = "FNDDSPcboOperand3"
        Me.FNDDSPcboOperand3.Size = New System.Drawing.Size(80, 21)
    End Sub

End Class
