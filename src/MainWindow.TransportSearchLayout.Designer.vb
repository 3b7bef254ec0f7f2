Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.FNDIMPchkUse5.Name = "FNDIMPchkUse5"
        Me.FNDIMPchkUse5.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse5.TabIndex = 32
        Me.FNDIMPtxtCriteria4.Enabled = False
        Me.FNDIMPtxtCriteria4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria4.Location = New System.Drawing.Point(560, 120)
        Me.FNDIMPtxtCriteria4.Name = "FNDIMPtxtCriteria4"
        Me.FNDIMPtxtCriteria4.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria4.TabIndex = 30
        Me.FNDIMPcboOperand4.Enabled = False
        Me.FNDIMPcboOperand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand4.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand4.Location = New System.Drawing.Point(480, 120)
        Me.FNDIMPcboOperand4.Name = "FNDIMPcboOperand4"
        Me.FNDIMPcboOperand4.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand4.TabIndex = 29
        Me.FNDIMPcboDBSelect4.Enabled = False
        Me.FNDIMPcboDBSelect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect4.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect4.Location = New System.Drawing.Point(296, 120)
        Me.FNDIMPcboDBSelect4.Name = "FNDIMPcboDBSelect4"
        Me.FNDIMPcboDBSelect4.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect4.TabIndex = 28
        Me.FNDIMPchkUse4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse4.Location = New System.Drawing.Point(280, 120)
        Me.FNDIMPchkUse4.Name = "FNDIMPchkUse4"
        Me.FNDIMPchkUse4.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse4.TabIndex = 27
        Me.FNDIMPtxtCriteria3.Enabled = False
        Me.FNDIMPtxtCriteria3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria3.Location = New System.Drawing.Point(560, 96)
        Me.FNDIMPtxtCriteria3.Name = "FNDIMPtxtCriteria3"
        Me.FNDIMPtxtCriteria3.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria3.TabIndex = 25
        Me.FNDIMPcboOperand3.Enabled = False
        Me.FNDIMPcboOperand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand3.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand3.Location = New System.Drawing.Point(480, 96)
        Me.FNDIMPcboOperand3.Name = "FNDIMPcboOperand3"
        Me.FNDIMPcboOperand3.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand3.TabIndex = 24
        Me.FNDIMPcboDBSelect3.Enabled = False
        Me.FNDIMPcboDBSelect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect3.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect3.Location = New System.Drawing.Point(296, 96)
        Me.FNDIMPcboDBSelect3.Name = "FNDIMPcboDBSelect3"
        Me.FNDIMPcboDBSelect3.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect3.TabIndex = 23
        Me.FNDIMPchkUse3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse3.Location = New System.Drawing.Point(280, 96)
        Me.FNDIMPchkUse3.Name = "FNDIMPchkUse3"
        Me.FNDIMPchkUse3.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse3.TabIndex = 22
        Me.FNDIMPtxtCriteria2.Enabled = False
        Me.FNDIMPtxtCriteria2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria2.Location = New System.Drawing.Point(560, 72)
        Me.FNDIMPtxtCriteria2.Name = "FNDIMPtxtCriteria2"
        Me.FNDIMPtxtCriteria2.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria2.TabIndex = 20
        Me.FNDIMPcboOperand2.Enabled = False
        Me.FNDIMPcboOperand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand2.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand2.Location = New System.Drawing.Point(480, 72)
        Me.FNDIMPcboOperand2.Name = "FNDIMPcboOperand2"
        Me.FNDIMPcboOperand2.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand2.TabIndex = 19
        Me.FNDIMPcboDBSelect2.Enabled = False
        Me.FNDIMPcboDBSelect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect2.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect2.Location = New System.Drawing.Point(296, 72)
        Me.FNDIMPcboDBSelect2.Name = "FNDIMPcboDBSelect2"
        Me.FNDIMPcboDBSelect2.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect2.TabIndex = 18
        Me.FNDIMPchkUse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse2.Location = New System.Drawing.Point(280, 72)
        Me.FNDIMPchkUse2.Name = "FNDIMPchkUse2"
        Me.FNDIMPchkUse2.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse2.TabIndex = 17
        Me.FNDIMPchkCurrentInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkCurrentInventory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkCurrentInventory.Location = New System.Drawing.Point(440, 216)
        Me.FNDIMPchkCurrentInventory.Name = "FNDIMPchkCurrentInventory"
        Me.FNDIMPchkCurrentInventory.Size = New System.Drawing.Size(176, 24)
        Me.FNDIMPchkCurrentInventory.TabIndex = 48
        Me.FNDIMPchkCurrentInventory.Text = "Search Current Inventory Only"
        Me.FNDIMPtxtCriteria1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria1.Location = New System.Drawing.Point(560, 48)
        Me.FNDIMPtxtCriteria1.Name = "FNDIMPtxtCriteria1"
        Me.FNDIMPtxtCriteria1.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria1.TabIndex = 16
        Me.FNDIMPcboOperand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand1.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand1.Location = New System.Drawing.Point(480, 48)
        Me.FNDIMPcboOperand1.Name = "FNDIMPcboOperand1"
        Me.FNDIMPcboOperand1.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand1.TabIndex = 15
        Me.FNDIMPcboDBSelect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect1.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect1.Location = New System.Drawing.Point(296, 48)
        Me.FNDIMPcboDBSelect1.Name = "FNDIMPcboDBSelect1"
        Me.FNDIMPcboDBSelect1.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect1.TabIndex = 14
        Me.FNDIMPchkUse1.Checked = True
        Me.FNDIMPchkUse1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FNDIMPchkUse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse1.Location = New System.Drawing.Point(280, 48)
        Me.FNDIMPchkUse1.Name = "FNDIMPchkUse1"
        Me.FNDIMPchkUse1.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse1.TabIndex = 13
        Me.FNDIMPchkUseDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUseDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUseDateRange.Location = New System.Drawing.Point(280, 216)
        Me.FNDIMPchkUseDateRange.Name = "FNDIMPchkUseDateRange"
        Me.FNDIMPchkUseDateRange.Size = New System.Drawing.Size(160, 24)
        Me.FNDIMPchkUseDateRange.TabIndex = 47
        Me.FNDIMPchkUseDateRange.Text = "Use Impound Date Range"
        Me.FNDIMPlblCollectionsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.COLLECTIONS", True))
        Me.FNDIMPlblCollectionsData.Location = New System.Drawing.Point(20, 20)
        Me.FNDIMPlblCollectionsData.Name = "FNDIMPlblCollectionsData"
        Me.FNDIMPlblCollectionsData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblCollectionsData.TabIndex = 22
        Me.FNDIMPlblCollectionsData.Text = "FNDlblCollectionsData"
        Me.FNDIMPbtnAuctionDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnAuctionDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnAuctionDateRange.Location = New System.Drawing.Point(96, 200)
        Me.FNDIMPbtnAuctionDateRange.Name = "FNDIMPbtnAuctionDateRange"
        Me.FNDIMPbtnAuctionDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnAuctionDateRange.TabIndex = 11
        Me.FNDIMPbtnAuctionDateRange.Text = "AUCTION DATE RANGE"
        Me.FNDIMPbtnReleaseDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnReleaseDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnReleaseDateRange.Location = New System.Drawing.Point(96, 160)
        Me.FNDIMPbtnReleaseDateRange.Name = "FNDIMPbtnReleaseDateRange"
        Me.FNDIMPbtnReleaseDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnReleaseDateRange.TabIndex = 8
        Me.FNDIMPbtnReleaseDateRange.Text = "RELEASE DATE RANGE"
        Me.FNDIMPlblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPlblEndDate.Location = New System.Drawing.Point(8, 72)
        Me.FNDIMPlblEndDate.Name = "FNDIMPlblEndDate"
        Me.FNDIMPlblEndDate.Size = New System.Drawing.Size(192, 16)
        Me.FNDIMPlblEndDate.TabIndex = 21
        Me.FNDIMPlblEndDate.Text = "End Date"
        Me.FNDIMPlblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPlblStartDate.Location = New System.Drawing.Point(8, 24)
        Me.FNDIMPlblStartDate.Name = "FNDIMPlblStartDate"
        Me.FNDIMPlblStartDate.Size = New System.Drawing.Size(192, 16)
        Me.FNDIMPlblStartDate.TabIndex = 20
        Me.FNDIMPlblStartDate.Text = "Start Date"
        Me.FNDIMPdtpEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPdtpEndDate.Location = New System.Drawing.Point(8, 88)
        Me.FNDIMPdtpEndDate.Name = "FNDIMPdtpEndDate"
        Me.FNDIMPdtpEndDate.Size = New System.Drawing.Size(192, 20)
        Me.FNDIMPdtpEndDate.TabIndex = 3
        Me.FNDIMPdtpStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPdtpStartDate.Location = New System.Drawing.Point(8, 40)
        Me.FNDIMPdtpStartDate.Name = "FNDIMPdtpStartDate"
        Me.FNDIMPdtpStartDate.Size = New System.Drawing.Size(192, 20)
        Me.FNDIMPdtpStartDate.TabIndex = 2
        Me.FNDIMPtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtQuickFind.Location = New System.Drawing.Point(480, 16)
        Me.FNDIMPtxtQuickFind.Name = "FNDIMPtxtQuickFind"
        Me.FNDIMPtxtQuickFind.Size = New System.Drawing.Size(160, 20)
        Me.FNDIMPtxtQuickFind.TabIndex = 0
        Me.FNDIMPtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FNDIMPbtnReleaseDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnReleaseDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnReleaseDate.Location = New System.Drawing.Point(8, 160)
        Me.FNDIMPbtnReleaseDate.Name = "FNDIMPbtnReleaseDate"
        Me.FNDIMPbtnReleaseDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnReleaseDate.TabIndex = 7
        Me.FNDIMPbtnReleaseDate.Text = "RELEASE DATE"
        Me.FNDIMPbtnAuctionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnAuctionDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnAuctionDate.Location = New System.Drawing.Point(8, 200)
        Me.FNDIMPbtnAuctionDate.Name = "FNDIMPbtnAuctionDate"
        Me.FNDIMPbtnAuctionDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnAuctionDate.TabIndex = 10
        Me.FNDIMPbtnAuctionDate.Text = "AUCTION DATE"
        Me.FNDIMPbtnImpoundDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnImpoundDateRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnImpoundDateRange.Location = New System.Drawing.Point(96, 120)
        Me.FNDIMPbtnImpoundDateRange.Name = "FNDIMPbtnImpoundDateRange"
        Me.FNDIMPbtnImpoundDateRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnImpoundDateRange.TabIndex = 5
        Me.FNDIMPbtnImpoundDateRange.Text = "IMPOUND DATE RANGE"
        Me.FNDIMPbtnImpoundDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnImpoundDate.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnImpoundDate.Location = New System.Drawing.Point(8, 120)
        Me.FNDIMPbtnImpoundDate.Name = "FNDIMPbtnImpoundDate"
        Me.FNDIMPbtnImpoundDate.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnImpoundDate.TabIndex = 4
        Me.FNDIMPbtnImpoundDate.Text = "DATE OF IMPOUND"
        Me.FNDIMPbtnInvoiceRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnInvoiceRange.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnInvoiceRange.Location = New System.Drawing.Point(184, 160)
        Me.FNDIMPbtnInvoiceRange.Name = "FNDIMPbtnInvoiceRange"
        Me.FNDIMPbtnInvoiceRange.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnInvoiceRange.TabIndex = 9
        Me.FNDIMPbtnInvoiceRange.Text = "INVOICE RANGE"
        Me.FNDIMPbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnQuickFind.Image = CType(resources.GetObject("FNDIMPbtnQuickFind.Image"), System.Drawing.Image)
        Me.FNDIMPbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FNDIMPbtnQuickFind.Location = New System.Drawing.Point(640, 16)
        Me.FNDIMPbtnQuickFind.Name = "FNDIMPbtnQuickFind"
        Me.FNDIMPbtnQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.FNDIMPbtnQuickFind.TabIndex = 1
        Me.FNDIMPbtnQuickFind.Text = "QUICK FIND"
        Me.FNDIMPbtnQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FNDIMPbtnQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FNDIMPbtnAllInvoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnAllInvoices.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnAllInvoices.Location = New System.Drawing.Point(184, 120)
        Me.FNDIMPbtnAllInvoices.Name = "FNDIMPbtnAllInvoices"
        Me.FNDIMPbtnAllInvoices.Size = New System.Drawing.Size(88, 40)
        Me.FNDIMPbtnAllInvoices.TabIndex = 6
        Me.FNDIMPbtnAllInvoices.Text = "ALL INVOICES"
        Me.TPTransportSearch.Controls.Add(Me.GroupBox10)
        Me.TPTransportSearch.Location = New System.Drawing.Point(4, 22)
        Me.TPTransportSearch.Name = "TPTransportSearch"
        Me.TPTransportSearch.Size = New System.Drawing.Size(776, 477)
        Me.TPTransportSearch.TabIndex = 1
        Me.TPTransportSearch.Text = "Standard Tow Search"
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Controls.Add(Me.GroupBox9)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(776, 477)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "TALVETIA Tow Administrator"
        Me.GroupBox12.Controls.Add(Me.FNDTRNcboPrintReport)
        Me.GroupBox12.Controls.Add(Me.FNDTRNbtnPrintReport)
        Me.GroupBox12.Controls.Add(Me.FNDTRNbtnViewAll)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblTotalTaxData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblROData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblColorData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblTotalChargeData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblMileageRateData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblMileageData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblTaxRateData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblBaseRateData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblTotalPaymentsData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblModelData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblMakeData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblLicenseData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblVINData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblTowEndData)
        Me.GroupBox12.Controls.Add(Me.FNDTRNbtnDetails)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblQueryType)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlblCurrentQuery)
        Me.GroupBox12.Controls.Add(Me.FNDTRNlvwInventory)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 264)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(770, 210)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Transport Search Results"
        Me.FNDTRNcboPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboPrintReport.Items.AddRange(New Object() {"Print Summary", "Bulk Update", "Export to CSV", "Export to QB", "-", "Print Invoice (Customer)", "Print Invoice (Owner)"})
        Me.FNDTRNcboPrintReport.Location = New System.Drawing.Point(576, 24)
        Me.FNDTRNcboPrintReport.Name = "FNDTRNcboPrintReport"
        Me.FNDTRNcboPrintReport.Size = New System.Drawing.Size(152, 23)
        Me.FNDTRNcboPrintReport.TabIndex = 171
        Me.FNDTRNbtnPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnPrintReport.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnPrintReport.Image = CType(resources.GetObject("FNDTRNbtnPrintReport.Image"), System.Drawing.Image)
        Me.FNDTRNbtnPrintReport.Location = New System.Drawing.Point(728, 24)
        Me.FNDTRNbtnPrintReport.Name = "FNDTRNbtnPrintReport"
        Me.FNDTRNbtnPrintReport.Size = New System.Drawing.Size(32, 24)
        Me.FNDTRNbtnPrintReport.TabIndex = 169
        Me.FNDTRNbtnViewAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnViewAll.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnViewAll.Location = New System.Drawing.Point(104, 24)
        Me.FNDTRNbtnViewAll.Name = "FNDTRNbtnViewAll"
        Me.FNDTRNbtnViewAll.Size = New System.Drawing.Size(88, 24)
        Me.FNDTRNbtnViewAll.TabIndex = 168
        Me.FNDTRNbtnViewAll.Text = "VIEW ALL"
        Me.FNDTRNlblTotalTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.TOTAL_TAX", True))
        Me.FNDTRNlblTotalTaxData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblTotalTaxData.Name = "FNDTRNlblTotalTaxData"
        Me.FNDTRNlblTotalTaxData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblTotalTaxData.TabIndex = 159
        Me.DS_TRN_Find_Results1.DataSetName = "DS_TRN_Find_Results"
        Me.DS_TRN_Find_Results1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_TRN_Find_Results1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.FNDTRNlblROData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.CONTACT_NAME", True))
        Me.FNDTRNlblROData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblROData.Name = "FNDTRNlblROData"
        Me.FNDTRNlblROData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblROData.TabIndex = 158
        Me.FNDTRNlblROData.Text = "FNDTRNlblROData"
        Me.FNDTRNlblColorData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.VEHICLE_COLOR", True))
        Me.FNDTRNlblColorData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblColorData.Name = "FNDTRNlblColorData"
        Me.FNDTRNlblColorData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblColorData.TabIndex = 157
        Me.FNDTRNlblColorData.Text = "FNDTRNlblColorData"
        Me.FNDTRNlblTotalChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.TOTAL_CHARGE", True))
        Me.FNDTRNlblTotalChargeData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblTotalChargeData.Name = "FNDTRNlblTotalChargeData"
        Me.FNDTRNlblTotalChargeData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblTotalChargeData.TabIndex = 156
        Me.FNDTRNlblTotalChargeData.Text = "FNDTRNlblTotalChargeData"
        Me.FNDTRNlblMileageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.EXTRA_MILES_RATE", True))
        Me.FNDTRNlblMileageRateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblMileageRateData.Name = "FNDTRNlblMileageRateData"
        Me.FNDTRNlblMileageRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblMileageRateData.TabIndex = 155
        Me.FNDTRNlblMileageRateData.Text = "FNDTRNlblMileageRateData"
        Me.FNDTRNlblMileageData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.EXTRA_MILES", True))
        Me.FNDTRNlblMileageData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblMileageData.Name = "FNDTRNlblMileageData"
        Me.FNDTRNlblMileageData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblMileageData.TabIndex = 154
        Me.FNDTRNlblMileageData.Text = "FNDTRNlblMileageData"
        Me.FNDTRNlblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.TAX_RATE", True))
        Me.FNDTRNlblTaxRateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblTaxRateData.Name = "FNDTRNlblTaxRateData"
        Me.FNDTRNlblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblTaxRateData.TabIndex = 153
        Me.FNDTRNlblTaxRateData.Text = "FNDTRNlblTaxRateData"
        Me.FNDTRNlblBaseRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.BASE_RATE", True))
        Me.FNDTRNlblBaseRateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblBaseRateData.Name = "FNDTRNlblBaseRateData"
        Me.FNDTRNlblBaseRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblBaseRateData.TabIndex = 152
        Me.FNDTRNlblBaseRateData.Text = "FNDTRNlblBaseRateData"
        Me.FNDTRNlblTotalPaymentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.PAYMENTS_TOTAL", True))
        Me.FNDTRNlblTotalPaymentsData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblTotalPaymentsData.Name = "FNDTRNlblTotalPaymentsData"
        Me.FNDTRNlblTotalPaymentsData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblTotalPaymentsData.TabIndex = 151
        Me.FNDTRNlblTotalPaymentsData.Text = "FNDTRNlblTotalPaymentsData"
        Me.FNDTRNlblModelData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.VEHICLE_MODEL", True))
        Me.FNDTRNlblModelData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblModelData.Name = "FNDTRNlblModelData"
        Me.FNDTRNlblModelData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblModelData.TabIndex = 150
        Me.FNDTRNlblModelData.Text = "FNDTRNlblModelData"
        Me.FNDTRNlblMakeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.VEHICLE_MAKE", True))
        Me.FNDTRNlblMakeData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblMakeData.Name = "FNDTRNlblMakeData"
        Me.FNDTRNlblMakeData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblMakeData.TabIndex = 149
        Me.FNDTRNlblMakeData.Text = "FNDTRNlblMakeData"
        Me.FNDTRNlblLicenseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.VEHICLE_LICENSE_NUMBER", True))
        Me.FNDTRNlblLicenseData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblLicenseData.Name = "FNDTRNlblLicenseData"
        Me.FNDTRNlblLicenseData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblLicenseData.TabIndex = 148
        Me.FNDTRNlblLicenseData.Text = "FNDTRNlblLicenseData"
        Me.FNDTRNlblVINData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.VEHICLE_VIN", True))
        Me.FNDTRNlblVINData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblVINData.Name = "FNDTRNlblVINData"
        Me.FNDTRNlblVINData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblVINData.TabIndex = 147
        Me.FNDTRNlblVINData.Text = "FNDTRNlblVINData"
        Me.FNDTRNlblTowEndData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_TRN_Find_Results1, "qry_TRANSPORT_INFO.TOW_END", True))
        Me.FNDTRNlblTowEndData.Location = New System.Drawing.Point(700, 35)
        Me.FNDTRNlblTowEndData.Name = "FNDTRNlblTowEndData"
        Me.FNDTRNlblTowEndData.Size = New System.Drawing.Size(0, 0)
        Me.FNDTRNlblTowEndData.TabIndex = 146
        Me.FNDTRNlblTowEndData.Text = "FNDTRNlblTowEndData"
        Me.FNDTRNbtnDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnDetails.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnDetails.Location = New System.Drawing.Point(8, 24)
        Me.FNDTRNbtnDetails.Name = "FNDTRNbtnDetails"
        Me.FNDTRNbtnDetails.Size = New System.Drawing.Size(96, 24)
        Me.FNDTRNbtnDetails.TabIndex = 145
        Me.FNDTRNbtnDetails.Text = "VIEW  DETAILS"
        Me.FNDTRNlblQueryType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlblQueryType.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNlblQueryType.Location = New System.Drawing.Point(304, 16)
        Me.FNDTRNlblQueryType.Name = "FNDTRNlblQueryType"
        Me.FNDTRNlblQueryType.Size = New System.Drawing.Size(272, 40)
        Me.FNDTRNlblQueryType.TabIndex = 144
        Me.FNDTRNlblQueryType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FNDTRNlblQueryType.UseMnemonic = False
        Me.FNDTRNlblCurrentQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlblCurrentQuery.ForeColor = System.Drawing.Color.Black
        Me.FNDTRNlblCurrentQuery.Location = New System.Drawing.Point(192, 16)
        Me.FNDTRNlblCurrentQuery.Name = "FNDTRNlblCurrentQuery"
        Me.FNDTRNlblCurrentQuery.Size = New System.Drawing.Size(112, 40)
        Me.FNDTRNlblCurrentQuery.TabIndex = 143
        Me.FNDTRNlblCurrentQuery.Text = "Current Query :"
        Me.FNDTRNlblCurrentQuery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FNDTRNlvwInventory.AllowColumnReorder = True
        Me.FNDTRNlvwInventory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FNDTRNlvwInventory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TRNlvwInvoice, Me.TRNlvwTowDate, Me.TRNlvwVIN, Me.TRNlvwLicense, Me.TRNlvwMake, Me.TRNlvwModel, Me.TRNlvwColor, Me.TRNlvwContact, Me.TRNlvwBalance})
        Me.FNDTRNlvwInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlvwInventory.FullRowSelect = True
        Me.FNDTRNlvwInventory.GridLines = True
        Me.FNDTRNlvwInventory.HideSelection = False
        Me.FNDTRNlvwInventory.Location = New System.Drawing.Point(3, 56)
        Me.FNDTRNlvwInventory.MultiSelect = False
        Me.FNDTRNlvwInventory.Name = "FNDTRNlvwInventory"
        Me.FNDTRNlvwInventory.Size = New System.Drawing.Size(764, 151)
        Me.FNDTRNlvwInventory.TabIndex = 0
        Me.FNDTRNlvwInventory.UseCompatibleStateImageBehavior = False
        Me.FNDTRNlvwInventory.View = System.Windows.Forms.View.Details
        Me.TRNlvwInvoice.Text = "INVOICE #"
        Me.TRNlvwInvoice.Width = 95
        Me.TRNlvwTowDate.Text = "DATE OF TOW"
        Me.TRNlvwTowDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwTowDate.Width = 130
        Me.TRNlvwVIN.Text = "VEHICLE IDENTIFICATION NUMBER"
        Me.TRNlvwVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwVIN.Width = 195
        Me.TRNlvwLicense.Text = "LICENSE #"
        Me.TRNlvwLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwLicense.Width = 75
        Me.TRNlvwMake.Text = "MAKE"
        Me.TRNlvwMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwMake.Width = 90
        Me.TRNlvwModel.Text = "MODEL"
        Me.TRNlvwModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwModel.Width = 110
        Me.TRNlvwColor.Text = "COLOR"
        Me.TRNlvwColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwColor.Width = 70
        Me.TRNlvwContact.Text = "CONTACT NAME"
        Me.TRNlvwContact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwContact.Width = 195
        Me.TRNlvwBalance.Text = "BALANCE"
        Me.TRNlvwBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TRNlvwBalance.Width = 70
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkOR7)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkOR6)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkOR5)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkOR4)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkOR3)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkOR2)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblUse)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblOr)
        Me.GroupBox9.Controls.Add(Me.FNDTRNbtnExecuteSearch)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria7)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand7)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect7)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse7)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria6)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand6)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect6)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse6)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria5)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand5)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect5)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse5)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria4)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand4)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect4)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse4)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria3)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand3)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect3)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse3)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria2)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand2)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect2)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse2)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtCriteria1)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboOperand1)
        Me.GroupBox9.Controls.Add(Me.FNDTRNcboDBSelect1)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUse1)
        Me.GroupBox9.Controls.Add(Me.FNDTRNchkUseDateRange)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblDropRate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblDropDist)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblPickupRate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblPickupDist)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblCollectionsData)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblEndDate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNlblStartDate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNdtpEndDate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNdtpStartDate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNbtnDateRange)
        Me.GroupBox9.Controls.Add(Me.FNDTRNbtnDate)
        Me.GroupBox9.Controls.Add(Me.FNDTRNbtnInvoiceRange)
        Me.GroupBox9.Controls.Add(Me.FNDTRNbtnAllInvoices)
        Me.GroupBox9.Controls.Add(Me.FNDTRNbtnQuickFind)
        Me.GroupBox9.Controls.Add(Me.FNDTRNtxtQuickFind)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox9.Location = New System.Drawing.Point(3, 18)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(770, 246)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Transport Search Criteria"
        Me.FNDTRNchkOR7.Enabled = False
        Me.FNDTRNchkOR7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkOR7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkOR7.Location = New System.Drawing.Point(744, 192)
        Me.FNDTRNchkOR7.Name = "FNDTRNchkOR7"
        Me.FNDTRNchkOR7.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkOR7.TabIndex = 88
        Me.FNDTRNchkOR6.Enabled = False
        Me.FNDTRNchkOR6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkOR6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkOR6.Location = New System.Drawing.Point(744, 168)
        Me.FNDTRNchkOR6.Name = "FNDTRNchkOR6"
        Me.FNDTRNchkOR6.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkOR6.TabIndex = 83
        Me.FNDTRNchkOR5.Enabled = False
        Me.FNDTRNchkOR5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkOR5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkOR5.Location = New System.Drawing.Point(744, 144)
        Me.FNDTRNchkOR5.Name = "FNDTRNchkOR5"
        Me.FNDTRNchkOR5.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkOR5.TabIndex = 78
        Me.FNDTRNchkOR4.Enabled = False
        Me.FNDTRNchkOR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkOR4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkOR4.Location = New System.Drawing.Point(744, 120)
        Me.FNDTRNchkOR4.Name = "FNDTRNchkOR4"
        Me.FNDTRNchkOR4.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkOR4.TabIndex = 73
        Me.FNDTRNchkOR3.Enabled = False
        Me.FNDTRNchkOR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkOR3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkOR3.Location = New System.Drawing.Point(744, 96)
        Me.FNDTRNchkOR3.Name = "FNDTRNchkOR3"
        Me.FNDTRNchkOR3.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkOR3.TabIndex = 68
        Me.FNDTRNchkOR2.Enabled = False
        Me.FNDTRNchkOR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkOR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkOR2.Location = New System.Drawing.Point(744, 72)
        Me.FNDTRNchkOR2.Name = "FNDTRNchkOR2"
        Me.FNDTRNchkOR2.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkOR2.TabIndex = 63
        Me.FNDTRNlblUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlblUse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNlblUse.Location = New System.Drawing.Point(272, 32)
        Me.FNDTRNlblUse.Name = "FNDTRNlblUse"
        Me.FNDTRNlblUse.Size = New System.Drawing.Size(192, 16)
        Me.FNDTRNlblUse.TabIndex = 86
        Me.FNDTRNlblUse.Text = "USE     Select Custom Search Criteria"
        Me.FNDTRNlblOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNlblOr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNlblOr.Location = New System.Drawing.Point(736, 32)
        Me.FNDTRNlblOr.Name = "FNDTRNlblOr"
        Me.FNDTRNlblOr.Size = New System.Drawing.Size(24, 16)
        Me.FNDTRNlblOr.TabIndex = 84
        Me.FNDTRNlblOr.Text = "OR"
        Me.FNDTRNlblOr.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.FNDTRNbtnExecuteSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNbtnExecuteSearch.ForeColor = System.Drawing.Color.Navy
        Me.FNDTRNbtnExecuteSearch.Image = CType(resources.GetObject("FNDTRNbtnExecuteSearch.Image"), System.Drawing.Image)
        Me.FNDTRNbtnExecuteSearch.Location = New System.Drawing.Point(622, 216)
        Me.FNDTRNbtnExecuteSearch.Name = "FNDTRNbtnExecuteSearch"
        Me.FNDTRNbtnExecuteSearch.Size = New System.Drawing.Size(138, 26)
        Me.FNDTRNbtnExecuteSearch.TabIndex = 89
        Me.FNDTRNbtnExecuteSearch.Text = "EXECUTE SEARCH"
        Me.FNDTRNbtnExecuteSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FNDTRNbtnExecuteSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FNDTRNtxtCriteria7.Enabled = False
        Me.FNDTRNtxtCriteria7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria7.Location = New System.Drawing.Point(560, 192)
        Me.FNDTRNtxtCriteria7.Name = "FNDTRNtxtCriteria7"
        Me.FNDTRNtxtCriteria7.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria7.TabIndex = 87
        Me.FNDTRNcboOperand7.Enabled = False
        Me.FNDTRNcboOperand7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand7.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand7.Location = New System.Drawing.Point(480, 192)
        Me.FNDTRNcboOperand7.Name = "FNDTRNcboOperand7"
        Me.FNDTRNcboOperand7.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand7.TabIndex = 86
        Me.FNDTRNcboDBSelect7.Enabled = False
        Me.FNDTRNcboDBSelect7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect7.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect7.Location = New System.Drawing.Point(296, 192)
        Me.FNDTRNcboDBSelect7.Name = "FNDTRNcboDBSelect7"
        Me.FNDTRNcboDBSelect7.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect7.TabIndex = 85
        Me.FNDTRNchkUse7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse7.Location = New System.Drawing.Point(280, 192)
        Me.FNDTRNchkUse7.Name = "FNDTRNchkUse7"
        Me.FNDTRNchkUse7.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse7.TabIndex = 84
        Me.FNDTRNtxtCriteria6.Enabled = False
        Me.FNDTRNtxtCriteria6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria6.Location = New System.Drawing.Point(560, 168)
        Me.FNDTRNtxtCriteria6.Name = "FNDTRNtxtCriteria6"
        Me.FNDTRNtxtCriteria6.Size = New System.Drawing.Size(184, 20)
        Me.FNDTRNtxtCriteria6.TabIndex = 82
        Me.FNDTRNcboOperand6.Enabled = False
        Me.FNDTRNcboOperand6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboOperand6.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDTRNcboOperand6.Location = New System.Drawing.Point(480, 168)
        Me.FNDTRNcboOperand6.Name = "FNDTRNcboOperand6"
        Me.FNDTRNcboOperand6.Size = New System.Drawing.Size(80, 21)
        Me.FNDTRNcboOperand6.TabIndex = 81
        Me.FNDTRNcboDBSelect6.Enabled = False
        Me.FNDTRNcboDBSelect6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNcboDBSelect6.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "BILLING NAME", "COMMENTS", "COMPANY NAME", "CONTACT NAME", "CONTACT PHONE", "DRIVER CODE", "DRIVER LICENSE NUMBER", "DROP ADDRESS", "DROP CITY", "DROP LOCATION", "DROP STATE", "DROP ZIP", "INVOICE NUMBER", "OWNER NAME", "PICKUP ADDRESS", "PICKUP CITY", "PICKUP LOCATION", "PICKUP STATE", "PICKUP ZIP", "PO NUMBER", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDTRNcboDBSelect6.Location = New System.Drawing.Point(296, 168)
        Me.FNDTRNcboDBSelect6.Name = "FNDTRNcboDBSelect6"
        Me.FNDTRNcboDBSelect6.Size = New System.Drawing.Size(184, 21)
        Me.FNDTRNcboDBSelect6.TabIndex = 80
        Me.FNDTRNchkUse6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNchkUse6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDTRNchkUse6.Location = New System.Drawing.Point(280, 168)
        Me.FNDTRNchkUse6.Name = "FNDTRNchkUse6"
        Me.FNDTRNchkUse6.Size = New System.Drawing.Size(16, 24)
        Me.FNDTRNchkUse6.TabIndex = 79
        Me.FNDTRNtxtCriteria5.Enabled = False
        Me.FNDTRNtxtCriteria5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDTRNtxtCriteria5.Location = New System.Drawing.Point(560, 144)
        Me.FNDTRNtxtCriteria5.Name = "FNDTRNtxtCriteria5"
    End Sub

End Class
