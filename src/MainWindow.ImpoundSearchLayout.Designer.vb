Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.INVlblAuctionData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblAuctionData.Name = "INVlblAuctionData"
        Me.INVlblAuctionData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblAuctionData.TabIndex = 10
        '
        'INVlblReleaseData
        '
        Me.INVlblReleaseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.RELEASE_DATE", True))
        Me.INVlblReleaseData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblReleaseData.Name = "INVlblReleaseData"
        Me.INVlblReleaseData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblReleaseData.TabIndex = 9
        '
        'INVlblImpoundEndData
        '
        Me.INVlblImpoundEndData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.IMPOUND_END", True))
        Me.INVlblImpoundEndData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblImpoundEndData.Name = "INVlblImpoundEndData"
        Me.INVlblImpoundEndData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblImpoundEndData.TabIndex = 8
        '
        'INVlblImpoundStartData
        '
        Me.INVlblImpoundStartData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.IMPOUND_START", True))
        Me.INVlblImpoundStartData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblImpoundStartData.Name = "INVlblImpoundStartData"
        Me.INVlblImpoundStartData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblImpoundStartData.TabIndex = 7
        '
        'INVlblAVRReturnData
        '
        Me.INVlblAVRReturnData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Inventory1, "qry_IMPOUND_INFO.AVR_RETURNED", True))
        Me.INVlblAVRReturnData.Location = New System.Drawing.Point(200, 20)
        Me.INVlblAVRReturnData.Name = "INVlblAVRReturnData"
        Me.INVlblAVRReturnData.Size = New System.Drawing.Size(0, 0)
        Me.INVlblAVRReturnData.TabIndex = 6
        '
        'INVlvwInventory
        '
        Me.INVlvwInventory.AllowColumnReorder = True
        Me.INVlvwInventory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.INVlvwInventory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.INVlvwInvoice, Me.INVlvwImpoundDate, Me.INVlvwLienStatus, Me.INVlvwVIN, Me.INVlvwLicense, Me.INVlvwMake, Me.INVlvwModel, Me.INVlvwYear, Me.INVlvwColor, Me.INVlvwRO, Me.INVlvwBalance, Me.INVlvwStorage, Me.INVlvwLot, Me.INVlvwHold})
        Me.INVlvwInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVlvwInventory.FullRowSelect = True
        Me.INVlvwInventory.GridLines = True
        Me.INVlvwInventory.HideSelection = False
        Me.INVlvwInventory.Location = New System.Drawing.Point(3, 56)
        Me.INVlvwInventory.MultiSelect = False
        Me.INVlvwInventory.Name = "INVlvwInventory"
        Me.INVlvwInventory.Size = New System.Drawing.Size(994, 622)
        Me.INVlvwInventory.TabIndex = 5
        Me.INVlvwInventory.UseCompatibleStateImageBehavior = False
        Me.INVlvwInventory.View = System.Windows.Forms.View.Details
        '
        'INVlvwInvoice
        '
        Me.INVlvwInvoice.Text = "INVOICE #"
        Me.INVlvwInvoice.Width = 95
        '
        'INVlvwImpoundDate
        '
        Me.INVlvwImpoundDate.Text = "DATE OF IMPOUND"
        Me.INVlvwImpoundDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwImpoundDate.Width = 130
        '
        'INVlvwLienStatus
        '
        Me.INVlvwLienStatus.Text = "LIEN PROCESSING STATUS"
        Me.INVlvwLienStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwLienStatus.Width = 0
        '
        'INVlvwVIN
        '
        Me.INVlvwVIN.Text = "VEHICLE IDENTIFICATION NUMBER"
        Me.INVlvwVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwVIN.Width = 195
        '
        'INVlvwLicense
        '
        Me.INVlvwLicense.Text = "LICENSE #"
        Me.INVlvwLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwLicense.Width = 75
        '
        'INVlvwMake
        '
        Me.INVlvwMake.Text = "MAKE"
        Me.INVlvwMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwMake.Width = 90
        '
        'INVlvwModel
        '
        Me.INVlvwModel.Text = "MODEL"
        Me.INVlvwModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwModel.Width = 110
        '
        'INVlvwYear
        '
        Me.INVlvwYear.Text = "YEAR"
        Me.INVlvwYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'INVlvwColor
        '
        Me.INVlvwColor.Text = "COLOR"
        Me.INVlvwColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwColor.Width = 70
        '
        'INVlvwRO
        '
        Me.INVlvwRO.Text = "REGISTERED OWNER"
        Me.INVlvwRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwRO.Width = 195
        '
        'INVlvwBalance
        '
        Me.INVlvwBalance.Text = "BALANCE"
        Me.INVlvwBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwBalance.Width = 70
        '
        'INVlvwStorage
        '
        Me.INVlvwStorage.Text = "STORAGE TIME"
        Me.INVlvwStorage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwStorage.Width = 93
        '
        'INVlvwLot
        '
        Me.INVlvwLot.Text = "LOT #"
        Me.INVlvwLot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwLot.Width = 44
        '
        'INVlvwHold
        '
        Me.INVlvwHold.Text = "HOLD TIME"
        Me.INVlvwHold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.INVlvwHold.Width = 75
        '
        'INVbtnDetails
        '
        Me.INVbtnDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVbtnDetails.ForeColor = System.Drawing.Color.Navy
        Me.INVbtnDetails.Image = CType(resources.GetObject("INVbtnDetails.Image"), System.Drawing.Image)
        Me.INVbtnDetails.Location = New System.Drawing.Point(8, 26)
        Me.INVbtnDetails.Name = "INVbtnDetails"
        Me.INVbtnDetails.Size = New System.Drawing.Size(88, 24)
        Me.INVbtnDetails.TabIndex = 4
        Me.INVbtnDetails.Text = "DETAILS "
        Me.INVbtnDetails.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.INVbtnDetails.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'INVtxtQuickFind
        '
        Me.INVtxtQuickFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.INVtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVtxtQuickFind.Location = New System.Drawing.Point(784, 26)
        Me.INVtxtQuickFind.Name = "INVtxtQuickFind"
        Me.INVtxtQuickFind.Size = New System.Drawing.Size(104, 20)
        Me.INVtxtQuickFind.TabIndex = 2
        Me.INVtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'INVbtnQuickFind
        '
        Me.INVbtnQuickFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.INVbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.INVbtnQuickFind.Image = CType(resources.GetObject("INVbtnQuickFind.Image"), System.Drawing.Image)
        Me.INVbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.INVbtnQuickFind.Location = New System.Drawing.Point(896, 26)
        Me.INVbtnQuickFind.Name = "INVbtnQuickFind"
        Me.INVbtnQuickFind.Size = New System.Drawing.Size(96, 24)
        Me.INVbtnQuickFind.TabIndex = 3
        Me.INVbtnQuickFind.Text = "QUICK FIND"
        Me.INVbtnQuickFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.INVbtnQuickFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TPSearch
        '
        Me.TPSearch.Controls.Add(Me.SearchTab)
        Me.TPSearch.Location = New System.Drawing.Point(4, 22)
        Me.TPSearch.Name = "TPSearch"
        Me.TPSearch.Size = New System.Drawing.Size(1016, 742)
        Me.TPSearch.TabIndex = 2
        Me.TPSearch.Text = "Search"
        '
        'SearchTab
        '
        Me.SearchTab.Controls.Add(Me.TPImpoundSearch)
        Me.SearchTab.Controls.Add(Me.TPTransportSearch)
        Me.SearchTab.Controls.Add(Me.TPDispatchSearch)
        Me.SearchTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchTab.Location = New System.Drawing.Point(0, 0)
        Me.SearchTab.Name = "SearchTab"
        Me.SearchTab.SelectedIndex = 0
        Me.SearchTab.Size = New System.Drawing.Size(1016, 742)
        Me.SearchTab.TabIndex = 0
        '
        'TPImpoundSearch
        '
        Me.TPImpoundSearch.Controls.Add(Me.GroupBox2)
        Me.TPImpoundSearch.Location = New System.Drawing.Point(4, 22)
        Me.TPImpoundSearch.Name = "TPImpoundSearch"
        Me.TPImpoundSearch.Size = New System.Drawing.Size(1008, 716)
        Me.TPImpoundSearch.TabIndex = 0
        Me.TPImpoundSearch.Text = "Impound Search"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox11)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1008, 716)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TALVETIA Tow Administrator"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblAgencyFlatData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblYearData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPcboPrintReport)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblStateData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPbtnPrintReport)
        Me.GroupBox11.Controls.Add(Me.FNDIMPbtnViewAll)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblPickupDistData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblPickupRateData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblDropDistData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblDropRateData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblROData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblColorData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblTaxRateData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblStorageRateData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblBaseRateData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblTotalTaxData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblTotalPaymentsData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblTotalChargeData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblHoldData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblStorageLotData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblModelData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblMakeData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblLicenseData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPchkTimeLimitData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblVINData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblAuctionData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblReleaseData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblAVRReturnData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblImpoundEndData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblImpoundStartData)
        Me.GroupBox11.Controls.Add(Me.FNDIMPbtnDetails)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblQueryType)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlblCurrentQuery)
        Me.GroupBox11.Controls.Add(Me.FNDIMPlvwInventory)
        Me.GroupBox11.Controls.Add(Me.FNDchkShowLienStatus)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 264)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1002, 449)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Impound Search Results"
        '
        'FNDIMPlblAgencyFlatData
        '
        Me.FNDIMPlblAgencyFlatData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.AGENCY_FLAT", True))
        Me.FNDIMPlblAgencyFlatData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblAgencyFlatData.Name = "FNDIMPlblAgencyFlatData"
        Me.FNDIMPlblAgencyFlatData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblAgencyFlatData.TabIndex = 172
        Me.FNDIMPlblAgencyFlatData.Text = "Label1"
        '
        'DS_IMP_Find_Results1
        '
        Me.DS_IMP_Find_Results1.DataSetName = "DS_IMP_Find_Results"
        Me.DS_IMP_Find_Results1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Find_Results1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FNDIMPlblYearData
        '
        Me.FNDIMPlblYearData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_YEAR", True))
        Me.FNDIMPlblYearData.Location = New System.Drawing.Point(20, 20)
        Me.FNDIMPlblYearData.Name = "FNDIMPlblYearData"
        Me.FNDIMPlblYearData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblYearData.TabIndex = 171
        '
        'FNDIMPcboPrintReport
        '
        Me.FNDIMPcboPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboPrintReport.Items.AddRange(New Object() {"Print Summary", "Bulk Update", "Export to CSV", "Export to QB", "-", "Print Invoice (RO)", "Print Invoice (LO)", "Print Invoice (Release)", "Print Invoice (Auction)", "Print Invoice (Customer)"})
        Me.FNDIMPcboPrintReport.Location = New System.Drawing.Point(576, 16)
        Me.FNDIMPcboPrintReport.Name = "FNDIMPcboPrintReport"
        Me.FNDIMPcboPrintReport.Size = New System.Drawing.Size(152, 23)
        Me.FNDIMPcboPrintReport.TabIndex = 170
        '
        'FNDIMPlblStateData
        '
        Me.FNDIMPlblStateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_LICENSE_STATE", True))
        Me.FNDIMPlblStateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblStateData.Name = "FNDIMPlblStateData"
        Me.FNDIMPlblStateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblStateData.TabIndex = 169
        Me.FNDIMPlblStateData.Text = "Label1"
        '
        'FNDIMPbtnPrintReport
        '
        Me.FNDIMPbtnPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnPrintReport.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnPrintReport.Image = CType(resources.GetObject("FNDIMPbtnPrintReport.Image"), System.Drawing.Image)
        Me.FNDIMPbtnPrintReport.Location = New System.Drawing.Point(728, 16)
        Me.FNDIMPbtnPrintReport.Name = "FNDIMPbtnPrintReport"
        Me.FNDIMPbtnPrintReport.Size = New System.Drawing.Size(32, 24)
        Me.FNDIMPbtnPrintReport.TabIndex = 168
        Me.FNDIMPbtnPrintReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FNDIMPbtnViewAll
        '
        Me.FNDIMPbtnViewAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnViewAll.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnViewAll.Location = New System.Drawing.Point(104, 24)
        Me.FNDIMPbtnViewAll.Name = "FNDIMPbtnViewAll"
        Me.FNDIMPbtnViewAll.Size = New System.Drawing.Size(88, 26)
        Me.FNDIMPbtnViewAll.TabIndex = 167
        Me.FNDIMPbtnViewAll.Text = "VIEW ALL"
        '
        'FNDIMPlblPickupDistData
        '
        Me.FNDIMPlblPickupDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.PICKUP_DISTANCE", True))
        Me.FNDIMPlblPickupDistData.Location = New System.Drawing.Point(20, 20)
        Me.FNDIMPlblPickupDistData.Name = "FNDIMPlblPickupDistData"
        Me.FNDIMPlblPickupDistData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblPickupDistData.TabIndex = 166
        Me.FNDIMPlblPickupDistData.Text = "FNDlblPickupDistData"
        '
        'FNDIMPlblPickupRateData
        '
        Me.FNDIMPlblPickupRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.PICKUP_RATE", True))
        Me.FNDIMPlblPickupRateData.Location = New System.Drawing.Point(20, 20)
        Me.FNDIMPlblPickupRateData.Name = "FNDIMPlblPickupRateData"
        Me.FNDIMPlblPickupRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblPickupRateData.TabIndex = 165
        Me.FNDIMPlblPickupRateData.Text = "FNDlblPickupRateData"
        '
        'FNDIMPlblDropDistData
        '
        Me.FNDIMPlblDropDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.DROP_DISTANCE", True))
        Me.FNDIMPlblDropDistData.Location = New System.Drawing.Point(20, 20)
        Me.FNDIMPlblDropDistData.Name = "FNDIMPlblDropDistData"
        Me.FNDIMPlblDropDistData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblDropDistData.TabIndex = 164
        Me.FNDIMPlblDropDistData.Text = "FNDlblDropDistData"
        '
        'FNDIMPlblDropRateData
        '
        Me.FNDIMPlblDropRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.DROP_RATE", True))
        Me.FNDIMPlblDropRateData.Location = New System.Drawing.Point(20, 20)
        Me.FNDIMPlblDropRateData.Name = "FNDIMPlblDropRateData"
        Me.FNDIMPlblDropRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblDropRateData.TabIndex = 163
        Me.FNDIMPlblDropRateData.Text = "FNDlblDropRateData"
        '
        'FNDIMPlblROData
        '
        Me.FNDIMPlblROData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.RO_NAME", True))
        Me.FNDIMPlblROData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblROData.Name = "FNDIMPlblROData"
        Me.FNDIMPlblROData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblROData.TabIndex = 162
        Me.FNDIMPlblROData.Text = "FNDIMPlblROData"
        '
        'FNDIMPlblColorData
        '
        Me.FNDIMPlblColorData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_COLOR", True))
        Me.FNDIMPlblColorData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblColorData.Name = "FNDIMPlblColorData"
        Me.FNDIMPlblColorData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblColorData.TabIndex = 161
        Me.FNDIMPlblColorData.Text = "FNDIMPlblColorData"
        '
        'FNDIMPlblTaxRateData
        '
        Me.FNDIMPlblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.TAX_RATE", True))
        Me.FNDIMPlblTaxRateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblTaxRateData.Name = "FNDIMPlblTaxRateData"
        Me.FNDIMPlblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblTaxRateData.TabIndex = 160
        Me.FNDIMPlblTaxRateData.Text = "FNDIMPlblTaxRateData"
        '
        'FNDIMPlblStorageRateData
        '
        Me.FNDIMPlblStorageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.AGENCY_DAILY_RATE", True))
        Me.FNDIMPlblStorageRateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblStorageRateData.Name = "FNDIMPlblStorageRateData"
        Me.FNDIMPlblStorageRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblStorageRateData.TabIndex = 159
        Me.FNDIMPlblStorageRateData.Text = "FNDIMPlblStorageRateData"
        '
        'FNDIMPlblBaseRateData
        '
        Me.FNDIMPlblBaseRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.AGENCY_HOURLY_RATE", True))
        Me.FNDIMPlblBaseRateData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblBaseRateData.Name = "FNDIMPlblBaseRateData"
        Me.FNDIMPlblBaseRateData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblBaseRateData.TabIndex = 158
        Me.FNDIMPlblBaseRateData.Text = "FNDIMPlblBaseRateData"
        '
        'FNDIMPlblTotalTaxData
        '
        Me.FNDIMPlblTotalTaxData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.TOTAL_TAX", True))
        Me.FNDIMPlblTotalTaxData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblTotalTaxData.Name = "FNDIMPlblTotalTaxData"
        Me.FNDIMPlblTotalTaxData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblTotalTaxData.TabIndex = 157
        Me.FNDIMPlblTotalTaxData.Text = "FNDIMPlblTotalTaxData"
        '
        'FNDIMPlblTotalPaymentsData
        '
        Me.FNDIMPlblTotalPaymentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.PAYMENTS_TOTAL", True))
        Me.FNDIMPlblTotalPaymentsData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblTotalPaymentsData.Name = "FNDIMPlblTotalPaymentsData"
        Me.FNDIMPlblTotalPaymentsData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblTotalPaymentsData.TabIndex = 156
        Me.FNDIMPlblTotalPaymentsData.Text = "FNDIMPlblTotalPaymentsData"
        '
        'FNDIMPlblTotalChargeData
        '
        Me.FNDIMPlblTotalChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.TOTAL_CHARGE", True))
        Me.FNDIMPlblTotalChargeData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblTotalChargeData.Name = "FNDIMPlblTotalChargeData"
        Me.FNDIMPlblTotalChargeData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblTotalChargeData.TabIndex = 155
        Me.FNDIMPlblTotalChargeData.Text = "FNDIMPlblTotalChargeData"
        '
        'FNDIMPlblHoldData
        '
        Me.FNDIMPlblHoldData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.HOLD_TIME", True))
        Me.FNDIMPlblHoldData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblHoldData.Name = "FNDIMPlblHoldData"
        Me.FNDIMPlblHoldData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblHoldData.TabIndex = 154
        Me.FNDIMPlblHoldData.Text = "FNDIMPlblHoldData"
        '
        'FNDIMPlblStorageLotData
        '
        Me.FNDIMPlblStorageLotData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.STORAGE_LOT", True))
        Me.FNDIMPlblStorageLotData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblStorageLotData.Name = "FNDIMPlblStorageLotData"
        Me.FNDIMPlblStorageLotData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblStorageLotData.TabIndex = 153
        Me.FNDIMPlblStorageLotData.Text = "FNDIMPlblStorageLotData"
        '
        'FNDIMPlblModelData
        '
        Me.FNDIMPlblModelData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_MODEL", True))
        Me.FNDIMPlblModelData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblModelData.Name = "FNDIMPlblModelData"
        Me.FNDIMPlblModelData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblModelData.TabIndex = 152
        Me.FNDIMPlblModelData.Text = "FNDIMPlblModelData"
        '
        'FNDIMPlblMakeData
        '
        Me.FNDIMPlblMakeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_MAKE", True))
        Me.FNDIMPlblMakeData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblMakeData.Name = "FNDIMPlblMakeData"
        Me.FNDIMPlblMakeData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblMakeData.TabIndex = 151
        Me.FNDIMPlblMakeData.Text = "FNDIMPlblMakeData"
        '
        'FNDIMPlblLicenseData
        '
        Me.FNDIMPlblLicenseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_LICENSE_NUMBER", True))
        Me.FNDIMPlblLicenseData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblLicenseData.Name = "FNDIMPlblLicenseData"
        Me.FNDIMPlblLicenseData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblLicenseData.TabIndex = 150
        Me.FNDIMPlblLicenseData.Text = "FNDIMPlblLicenseData"
        '
        'FNDIMPchkTimeLimitData
        '
        Me.FNDIMPchkTimeLimitData.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.NO_STORAGE_LIMIT", True))
        Me.FNDIMPchkTimeLimitData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPchkTimeLimitData.Name = "FNDIMPchkTimeLimitData"
        Me.FNDIMPchkTimeLimitData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPchkTimeLimitData.TabIndex = 149
        Me.FNDIMPchkTimeLimitData.Text = "FNDIMPchkTimeLimitData"
        '
        'FNDIMPlblVINData
        '
        Me.FNDIMPlblVINData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.VEHICLE_VIN", True))
        Me.FNDIMPlblVINData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblVINData.Name = "FNDIMPlblVINData"
        Me.FNDIMPlblVINData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblVINData.TabIndex = 148
        Me.FNDIMPlblVINData.Text = "FNDIMPlblVINData"
        '
        'FNDIMPlblAuctionData
        '
        Me.FNDIMPlblAuctionData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.AUCTION_DATE", True))
        Me.FNDIMPlblAuctionData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblAuctionData.Name = "FNDIMPlblAuctionData"
        Me.FNDIMPlblAuctionData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblAuctionData.TabIndex = 147
        Me.FNDIMPlblAuctionData.Text = "FNDIMPlblAuctionData"
        '
        'FNDIMPlblReleaseData
        '
        Me.FNDIMPlblReleaseData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.RELEASE_DATE", True))
        Me.FNDIMPlblReleaseData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblReleaseData.Name = "FNDIMPlblReleaseData"
        Me.FNDIMPlblReleaseData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblReleaseData.TabIndex = 146
        Me.FNDIMPlblReleaseData.Text = "FNDIMPlblReleaseData"
        '
        'FNDIMPlblAVRReturnData
        '
        Me.FNDIMPlblAVRReturnData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.AVR_RETURNED", True))
        Me.FNDIMPlblAVRReturnData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblAVRReturnData.Name = "FNDIMPlblAVRReturnData"
        Me.FNDIMPlblAVRReturnData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblAVRReturnData.TabIndex = 145
        Me.FNDIMPlblAVRReturnData.Text = "FNDIMPlblAVRReturnData"
        '
        'FNDIMPlblImpoundEndData
        '
        Me.FNDIMPlblImpoundEndData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.IMPOUND_END", True))
        Me.FNDIMPlblImpoundEndData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblImpoundEndData.Name = "FNDIMPlblImpoundEndData"
        Me.FNDIMPlblImpoundEndData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblImpoundEndData.TabIndex = 144
        Me.FNDIMPlblImpoundEndData.Text = "FNDIMPlblImpoundEndData"
        '
        'FNDIMPlblImpoundStartData
        '
        Me.FNDIMPlblImpoundStartData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IMP_Find_Results1, "qry_IMPOUND_INFO.IMPOUND_START", True))
        Me.FNDIMPlblImpoundStartData.Location = New System.Drawing.Point(700, 35)
        Me.FNDIMPlblImpoundStartData.Name = "FNDIMPlblImpoundStartData"
        Me.FNDIMPlblImpoundStartData.Size = New System.Drawing.Size(0, 0)
        Me.FNDIMPlblImpoundStartData.TabIndex = 143
        Me.FNDIMPlblImpoundStartData.Text = "FNDIMPlblImpoundStartData"
        '
        'FNDIMPbtnDetails
        '
        Me.FNDIMPbtnDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnDetails.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnDetails.Location = New System.Drawing.Point(8, 24)
        Me.FNDIMPbtnDetails.Name = "FNDIMPbtnDetails"
        Me.FNDIMPbtnDetails.Size = New System.Drawing.Size(96, 26)
        Me.FNDIMPbtnDetails.TabIndex = 142
        Me.FNDIMPbtnDetails.Text = "VIEW  DETAILS"
        '
        'FNDIMPlblQueryType
        '
        Me.FNDIMPlblQueryType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlblQueryType.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPlblQueryType.Location = New System.Drawing.Point(304, 16)
        Me.FNDIMPlblQueryType.Name = "FNDIMPlblQueryType"
        Me.FNDIMPlblQueryType.Size = New System.Drawing.Size(272, 40)
        Me.FNDIMPlblQueryType.TabIndex = 141
        Me.FNDIMPlblQueryType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FNDIMPlblQueryType.UseMnemonic = False
        '
        'FNDIMPlblCurrentQuery
        '
        Me.FNDIMPlblCurrentQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlblCurrentQuery.ForeColor = System.Drawing.Color.Black
        Me.FNDIMPlblCurrentQuery.Location = New System.Drawing.Point(192, 16)
        Me.FNDIMPlblCurrentQuery.Name = "FNDIMPlblCurrentQuery"
        Me.FNDIMPlblCurrentQuery.Size = New System.Drawing.Size(112, 40)
        Me.FNDIMPlblCurrentQuery.TabIndex = 140
        Me.FNDIMPlblCurrentQuery.Text = "Current Query :"
        Me.FNDIMPlblCurrentQuery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FNDIMPlvwInventory
        '
        Me.FNDIMPlvwInventory.AllowColumnReorder = True
        Me.FNDIMPlvwInventory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FNDIMPlvwInventory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IMPlvwInvoice, Me.IMPlvwImpoundDate, Me.IMPlvwVIN, Me.IMPlvwLicense, Me.IMPlvwMake, Me.IMPlvwModel, Me.IMPlvwYear, Me.IMPlvwColor, Me.IMPlvwRO, Me.IMPlvwLienAmount, Me.IMPlvwPayment, Me.IMPlvwCollections, Me.IMPlvwBalance, Me.IMPlvwLienStatus, Me.IMPlvwStorage, Me.IMPlvwLot, Me.IMPlvwHold})
        Me.FNDIMPlvwInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlvwInventory.FullRowSelect = True
        Me.FNDIMPlvwInventory.GridLines = True
        Me.FNDIMPlvwInventory.HideSelection = False
        Me.FNDIMPlvwInventory.Location = New System.Drawing.Point(3, 56)
        Me.FNDIMPlvwInventory.Name = "FNDIMPlvwInventory"
        Me.FNDIMPlvwInventory.Size = New System.Drawing.Size(996, 390)
        Me.FNDIMPlvwInventory.TabIndex = 0
        Me.FNDIMPlvwInventory.UseCompatibleStateImageBehavior = False
        Me.FNDIMPlvwInventory.View = System.Windows.Forms.View.Details
        '
        'IMPlvwInvoice
        '
        Me.IMPlvwInvoice.Text = "INVOICE #"
        Me.IMPlvwInvoice.Width = 95
        '
        'IMPlvwImpoundDate
        '
        Me.IMPlvwImpoundDate.Text = "DATE OF IMPOUND"
        Me.IMPlvwImpoundDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwImpoundDate.Width = 130
        '
        'IMPlvwVIN
        '
        Me.IMPlvwVIN.Text = "VEHICLE IDENTIFICATION NUMBER"
        Me.IMPlvwVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwVIN.Width = 195
        '
        'IMPlvwLicense
        '
        Me.IMPlvwLicense.Text = "LICENSE #"
        Me.IMPlvwLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwLicense.Width = 75
        '
        'IMPlvwMake
        '
        Me.IMPlvwMake.Text = "MAKE"
        Me.IMPlvwMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwMake.Width = 90
        '
        'IMPlvwModel
        '
        Me.IMPlvwModel.Text = "MODEL"
        Me.IMPlvwModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwModel.Width = 110
        '
        'IMPlvwYear
        '
        Me.IMPlvwYear.Text = "YEAR"
        Me.IMPlvwYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPlvwColor
        '
        Me.IMPlvwColor.Text = "COLOR"
        Me.IMPlvwColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwColor.Width = 70
        '
        'IMPlvwRO
        '
        Me.IMPlvwRO.Text = "REGISTERED OWNER"
        Me.IMPlvwRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwRO.Width = 195
        '
        'IMPlvwLienAmount
        '
        Me.IMPlvwLienAmount.Text = "LIEN AMOUNT"
        Me.IMPlvwLienAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwLienAmount.Width = 100
        '
        'IMPlvwPayment
        '
        Me.IMPlvwPayment.Text = "PAYMENTS"
        Me.IMPlvwPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwPayment.Width = 100
        '
        'IMPlvwCollections
        '
        Me.IMPlvwCollections.Text = "LIEN WRITE-OFF"
        Me.IMPlvwCollections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwCollections.Width = 100
        '
        'IMPlvwBalance
        '
        Me.IMPlvwBalance.Text = "BALANCE DUE"
        Me.IMPlvwBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwBalance.Width = 100
        '
        'IMPlvwLienStatus
        '
        Me.IMPlvwLienStatus.Text = "LIEN PROCESSING STATUS"
        Me.IMPlvwLienStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwLienStatus.Width = 0
        '
        'IMPlvwStorage
        '
        Me.IMPlvwStorage.Text = "STORAGE TIME"
        Me.IMPlvwStorage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwStorage.Width = 93
        '
        'IMPlvwLot
        '
        Me.IMPlvwLot.Text = "LOT #"
        Me.IMPlvwLot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwLot.Width = 44
        '
        'IMPlvwHold
        '
        Me.IMPlvwHold.Text = "HOLD TIME"
        Me.IMPlvwHold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IMPlvwHold.Width = 75
        '
        'FNDchkShowLienStatus
        '
        Me.FNDchkShowLienStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDchkShowLienStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDchkShowLienStatus.Location = New System.Drawing.Point(592, 40)
        Me.FNDchkShowLienStatus.Name = "FNDchkShowLienStatus"
        Me.FNDchkShowLienStatus.Size = New System.Drawing.Size(128, 17)
        Me.FNDchkShowLienStatus.TabIndex = 50
        Me.FNDchkShowLienStatus.Text = "Show Lien Status"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkOR7)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkOR6)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkOR5)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkOR4)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkOR3)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkOR2)
        Me.GroupBox8.Controls.Add(Me.FNDIMPlblUse)
        Me.GroupBox8.Controls.Add(Me.FNDIMPlblOR)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnExecuteSearch)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria7)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand7)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect7)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse7)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria6)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand6)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect6)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse6)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria5)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand5)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect5)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse5)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria4)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand4)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect4)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse4)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria3)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand3)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect3)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse3)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria2)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand2)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect2)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse2)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkCurrentInventory)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtCriteria1)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboOperand1)
        Me.GroupBox8.Controls.Add(Me.FNDIMPcboDBSelect1)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUse1)
        Me.GroupBox8.Controls.Add(Me.FNDIMPchkUseDateRange)
        Me.GroupBox8.Controls.Add(Me.FNDIMPlblCollectionsData)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnAuctionDateRange)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnReleaseDateRange)
        Me.GroupBox8.Controls.Add(Me.FNDIMPlblEndDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPlblStartDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPdtpEndDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPdtpStartDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPtxtQuickFind)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnReleaseDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnAuctionDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnImpoundDateRange)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnImpoundDate)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnInvoiceRange)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnQuickFind)
        Me.GroupBox8.Controls.Add(Me.FNDIMPbtnAllInvoices)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox8.Location = New System.Drawing.Point(3, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1002, 246)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Impound Search Criteria"
        '
        'FNDIMPchkOR7
        '
        Me.FNDIMPchkOR7.Enabled = False
        Me.FNDIMPchkOR7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkOR7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkOR7.Location = New System.Drawing.Point(744, 192)
        Me.FNDIMPchkOR7.Name = "FNDIMPchkOR7"
        Me.FNDIMPchkOR7.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkOR7.TabIndex = 46
        '
        'FNDIMPchkOR6
        '
        Me.FNDIMPchkOR6.Enabled = False
        Me.FNDIMPchkOR6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkOR6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkOR6.Location = New System.Drawing.Point(744, 168)
        Me.FNDIMPchkOR6.Name = "FNDIMPchkOR6"
        Me.FNDIMPchkOR6.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkOR6.TabIndex = 41
        '
        'FNDIMPchkOR5
        '
        Me.FNDIMPchkOR5.Enabled = False
        Me.FNDIMPchkOR5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkOR5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkOR5.Location = New System.Drawing.Point(744, 144)
        Me.FNDIMPchkOR5.Name = "FNDIMPchkOR5"
        Me.FNDIMPchkOR5.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkOR5.TabIndex = 36
        '
        'FNDIMPchkOR4
        '
        Me.FNDIMPchkOR4.Enabled = False
        Me.FNDIMPchkOR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkOR4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkOR4.Location = New System.Drawing.Point(744, 120)
        Me.FNDIMPchkOR4.Name = "FNDIMPchkOR4"
        Me.FNDIMPchkOR4.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkOR4.TabIndex = 31
        '
        'FNDIMPchkOR3
        '
        Me.FNDIMPchkOR3.Enabled = False
        Me.FNDIMPchkOR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkOR3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkOR3.Location = New System.Drawing.Point(744, 96)
        Me.FNDIMPchkOR3.Name = "FNDIMPchkOR3"
        Me.FNDIMPchkOR3.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkOR3.TabIndex = 26
        '
        'FNDIMPchkOR2
        '
        Me.FNDIMPchkOR2.Enabled = False
        Me.FNDIMPchkOR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkOR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkOR2.Location = New System.Drawing.Point(744, 72)
        Me.FNDIMPchkOR2.Name = "FNDIMPchkOR2"
        Me.FNDIMPchkOR2.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkOR2.TabIndex = 21
        '
        'FNDIMPlblUse
        '
        Me.FNDIMPlblUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlblUse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPlblUse.Location = New System.Drawing.Point(272, 32)
        Me.FNDIMPlblUse.Name = "FNDIMPlblUse"
        Me.FNDIMPlblUse.Size = New System.Drawing.Size(192, 16)
        Me.FNDIMPlblUse.TabIndex = 48
        Me.FNDIMPlblUse.Text = "USE     Select Custom Search Criteria"
        '
        'FNDIMPlblOR
        '
        Me.FNDIMPlblOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPlblOR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPlblOR.Location = New System.Drawing.Point(736, 32)
        Me.FNDIMPlblOR.Name = "FNDIMPlblOR"
        Me.FNDIMPlblOR.Size = New System.Drawing.Size(24, 16)
        Me.FNDIMPlblOR.TabIndex = 46
        Me.FNDIMPlblOR.Text = "OR"
        Me.FNDIMPlblOR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FNDIMPbtnExecuteSearch
        '
        Me.FNDIMPbtnExecuteSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPbtnExecuteSearch.ForeColor = System.Drawing.Color.Navy
        Me.FNDIMPbtnExecuteSearch.Image = CType(resources.GetObject("FNDIMPbtnExecuteSearch.Image"), System.Drawing.Image)
        Me.FNDIMPbtnExecuteSearch.Location = New System.Drawing.Point(622, 216)
        Me.FNDIMPbtnExecuteSearch.Name = "FNDIMPbtnExecuteSearch"
        Me.FNDIMPbtnExecuteSearch.Size = New System.Drawing.Size(138, 26)
        Me.FNDIMPbtnExecuteSearch.TabIndex = 49
        Me.FNDIMPbtnExecuteSearch.Text = "EXECUTE SEARCH"
        Me.FNDIMPbtnExecuteSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FNDIMPbtnExecuteSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'FNDIMPtxtCriteria7
        '
        Me.FNDIMPtxtCriteria7.Enabled = False
        Me.FNDIMPtxtCriteria7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria7.Location = New System.Drawing.Point(560, 192)
        Me.FNDIMPtxtCriteria7.Name = "FNDIMPtxtCriteria7"
        Me.FNDIMPtxtCriteria7.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria7.TabIndex = 45
        '
        'FNDIMPcboOperand7
        '
        Me.FNDIMPcboOperand7.Enabled = False
        Me.FNDIMPcboOperand7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand7.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand7.Location = New System.Drawing.Point(480, 192)
        Me.FNDIMPcboOperand7.Name = "FNDIMPcboOperand7"
        Me.FNDIMPcboOperand7.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand7.TabIndex = 44
        '
        'FNDIMPcboDBSelect7
        '
        Me.FNDIMPcboDBSelect7.Enabled = False
        Me.FNDIMPcboDBSelect7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect7.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect7.Location = New System.Drawing.Point(296, 192)
        Me.FNDIMPcboDBSelect7.Name = "FNDIMPcboDBSelect7"
        Me.FNDIMPcboDBSelect7.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect7.TabIndex = 43
        '
        'FNDIMPchkUse7
        '
        Me.FNDIMPchkUse7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse7.Location = New System.Drawing.Point(280, 192)
        Me.FNDIMPchkUse7.Name = "FNDIMPchkUse7"
        Me.FNDIMPchkUse7.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse7.TabIndex = 42
        '
        'FNDIMPtxtCriteria6
        '
        Me.FNDIMPtxtCriteria6.Enabled = False
        Me.FNDIMPtxtCriteria6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria6.Location = New System.Drawing.Point(560, 168)
        Me.FNDIMPtxtCriteria6.Name = "FNDIMPtxtCriteria6"
        Me.FNDIMPtxtCriteria6.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria6.TabIndex = 40
        '
        'FNDIMPcboOperand6
        '
        Me.FNDIMPcboOperand6.Enabled = False
        Me.FNDIMPcboOperand6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand6.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand6.Location = New System.Drawing.Point(480, 168)
        Me.FNDIMPcboOperand6.Name = "FNDIMPcboOperand6"
        Me.FNDIMPcboOperand6.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand6.TabIndex = 39
        '
        'FNDIMPcboDBSelect6
        '
        Me.FNDIMPcboDBSelect6.Enabled = False
        Me.FNDIMPcboDBSelect6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect6.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect6.Location = New System.Drawing.Point(296, 168)
        Me.FNDIMPcboDBSelect6.Name = "FNDIMPcboDBSelect6"
        Me.FNDIMPcboDBSelect6.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect6.TabIndex = 38
        '
        'FNDIMPchkUse6
        '
        Me.FNDIMPchkUse6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse6.Location = New System.Drawing.Point(280, 168)
        Me.FNDIMPchkUse6.Name = "FNDIMPchkUse6"
        Me.FNDIMPchkUse6.Size = New System.Drawing.Size(16, 24)
        Me.FNDIMPchkUse6.TabIndex = 37
        '
        'FNDIMPtxtCriteria5
        '
        Me.FNDIMPtxtCriteria5.Enabled = False
        Me.FNDIMPtxtCriteria5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPtxtCriteria5.Location = New System.Drawing.Point(560, 144)
        Me.FNDIMPtxtCriteria5.Name = "FNDIMPtxtCriteria5"
        Me.FNDIMPtxtCriteria5.Size = New System.Drawing.Size(184, 20)
        Me.FNDIMPtxtCriteria5.TabIndex = 35
        '
        'FNDIMPcboOperand5
        '
        Me.FNDIMPcboOperand5.Enabled = False
        Me.FNDIMPcboOperand5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboOperand5.Items.AddRange(New Object() {"CONTAINS", "EQUALS", "IS NOT"})
        Me.FNDIMPcboOperand5.Location = New System.Drawing.Point(480, 144)
        Me.FNDIMPcboOperand5.Name = "FNDIMPcboOperand5"
        Me.FNDIMPcboOperand5.Size = New System.Drawing.Size(80, 21)
        Me.FNDIMPcboOperand5.TabIndex = 34
        '
        'FNDIMPcboDBSelect5
        '
        Me.FNDIMPcboDBSelect5.Enabled = False
        Me.FNDIMPcboDBSelect5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPcboDBSelect5.Items.AddRange(New Object() {"VEHICLE LICENSE NUMBER", "VEHICLE LICENSE STATE", "VEHICLE LICENSE TYPE", "VEHICLE LICENSE YEAR", "VEHICLE MAKE", "VEHICLE MODEL", "VEHICLE VIN", "VEHICLE YEAR", "-", "ACCOUNT REF #", "DEPT. RECORD", "PD CODE", "REASON CODE", "ZONE #", "-", "AGENCY NAME", "AUCTION BUYER NAME", "BILLING NAME", "CERTIFIED POSTAL #", "COMMENTS", "COMPANY NAME", "COURT NAME", "DISPATCH CALL NUMBER", "DRIVER LICENSE NUMBER", "DRIVER LICENSE STATE", "DRIVER NAME", "ENGINE NUMBER", "IMPOUND ADDRESS", "IMPOUND CITY", "IMPOUND LOCATION", "IMPOUND STATE", "INCIDENT NUMBER", "INFRACTION NUMBER", "INVOICE NUMBER", "LEGAL OWNER CITY", "LEGAL OWNER NAME", "LEGAL OWNER PHONE", "LEGAL OWNER STATE", "LEGAL OWNER ZIP CODE", "OFFICER BADGE NUMBER", "OFFICER NAME", "PO NUMBER", "PRIVATE ACCOUNT NAME", "REASON FOR IMPOUND", "REGISTERED OWNER CITY", "REGISTERED OWNER NAME", "REGISTERED OWNER PHONE", "REGISTERED OWNER STATE", "REGISTERED OWNER ZIP", "RELEASED TO NAME", "SELLERS REPORT CITY", "SELLERS REPORT NAME", "SELLERS REPORT PHONE", "SELLERS REPORT STATE", "SELLERS REPORT ZIP", "STORAGE LOT", "TRUCK NUMBER", "VEHICLE COLOR"})
        Me.FNDIMPcboDBSelect5.Location = New System.Drawing.Point(296, 144)
        Me.FNDIMPcboDBSelect5.Name = "FNDIMPcboDBSelect5"
        Me.FNDIMPcboDBSelect5.Size = New System.Drawing.Size(184, 21)
        Me.FNDIMPcboDBSelect5.TabIndex = 33
        '
        'FNDIMPchkUse5
        '
        Me.FNDIMPchkUse5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FNDIMPchkUse5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FNDIMPchkUse5.Location = New System.Drawing.Point(280, 144)
    End Sub

End Class
