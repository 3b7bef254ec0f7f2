Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.IMPlblCommentsData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IMPlblCommentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.COMMENTS", True))
        Me.IMPlblCommentsData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblCommentsData.Location = New System.Drawing.Point(243, 346)
        Me.IMPlblCommentsData.Multiline = True
        Me.IMPlblCommentsData.Name = "IMPlblCommentsData"
        Me.IMPlblCommentsData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IMPlblCommentsData.Size = New System.Drawing.Size(231, 96)
        Me.IMPlblCommentsData.TabIndex = 204
        '
        'IMPcboPrint
        '
        Me.IMPcboPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPcboPrint.Items.AddRange(New Object() {"See Billing menu for more options", "See Print menu for forms/envelopes", "-", "Print Auction Sale Receipt", "-", "Print Std Receipt (RO)", "Print Std Receipt (LO)", "Print Std Receipt (Release)", "Print Std Receipt (Auction)", "Print Std Receipt (Customer)", "-", "Print Detailed Receipt (RO)", "Print Detailed Receipt (LO)", "Print Detailed Receipt (Release)", "Print Detailed Receipt (Auction)", "Print Detailed Receipt (Customer)", "-", "Print Invoice (RO)", "Print Invoice (LO)", "Print Invoice (Release)", "Print Invoice (Auction)", "Print Invoice (Customer)", "-", "Print Invoice w/ SB (RO)", "Print Invoice w/ SB (LO)", "Print Invoice w/ SB (Release)", "Print Invoice w/ SB (Auction)", "Print Invoice w/ SB (Customer)", "-", "Print Invoice - Mail (RO)", "Print Invoice - Mail (LO)", "Print Invoice - Mail (Release)", "Print Invoice - Mail (Auction)", "Print Invoice - Mail (Customer)"})
        Me.IMPcboPrint.Location = New System.Drawing.Point(544, 44)
        Me.IMPcboPrint.Name = "IMPcboPrint"
        Me.IMPcboPrint.Size = New System.Drawing.Size(188, 21)
        Me.IMPcboPrint.TabIndex = 203
        Me.IMPcboPrint.Text = "See Billing menu for more options"
        '
        'IMPbtnPrint
        '
        Me.IMPbtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnPrint.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnPrint.Image = CType(resources.GetObject("IMPbtnPrint.Image"), System.Drawing.Image)
        Me.IMPbtnPrint.Location = New System.Drawing.Point(736, 44)
        Me.IMPbtnPrint.Name = "IMPbtnPrint"
        Me.IMPbtnPrint.Size = New System.Drawing.Size(32, 24)
        Me.IMPbtnPrint.TabIndex = 192
        '
        'IMPlblAuctionAdData
        '
        Me.IMPlblAuctionAdData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AUCTION_ADVERTISED", True))
        Me.IMPlblAuctionAdData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAuctionAdData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblAuctionAdData.Name = "IMPlblAuctionAdData"
        Me.IMPlblAuctionAdData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblAuctionAdData.TabIndex = 191
        Me.IMPlblAuctionAdData.Text = "Label1"
        '
        'IMPlblJunkData
        '
        Me.IMPlblJunkData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.JUNK", True))
        Me.IMPlblJunkData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblJunkData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblJunkData.Name = "IMPlblJunkData"
        Me.IMPlblJunkData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblJunkData.TabIndex = 190
        Me.IMPlblJunkData.Text = "Label1"
        '
        'IMPtxtQuickFind
        '
        Me.IMPtxtQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPtxtQuickFind.Location = New System.Drawing.Point(192, 448)
        Me.IMPtxtQuickFind.Name = "IMPtxtQuickFind"
        Me.IMPtxtQuickFind.Size = New System.Drawing.Size(128, 22)
        Me.IMPtxtQuickFind.TabIndex = 188
        Me.IMPtxtQuickFind.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IMPbtnQuickFind
        '
        Me.IMPbtnQuickFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnQuickFind.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnQuickFind.Image = CType(resources.GetObject("IMPbtnQuickFind.Image"), System.Drawing.Image)
        Me.IMPbtnQuickFind.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IMPbtnQuickFind.Location = New System.Drawing.Point(320, 448)
        Me.IMPbtnQuickFind.Name = "IMPbtnQuickFind"
        Me.IMPbtnQuickFind.Size = New System.Drawing.Size(32, 24)
        Me.IMPbtnQuickFind.TabIndex = 189
        '
        'IMPlblReleaseAliasData
        '
        Me.IMPlblReleaseAliasData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.RELEASE_ALIAS", True))
        Me.IMPlblReleaseAliasData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblReleaseAliasData.Name = "IMPlblReleaseAliasData"
        Me.IMPlblReleaseAliasData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblReleaseAliasData.TabIndex = 187
        Me.IMPlblReleaseAliasData.Text = "Label1"
        '
        'IMPlblVehicleInfoState
        '
        Me.IMPlblVehicleInfoState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_LICENSE_STATE", True))
        Me.IMPlblVehicleInfoState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfoState.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblVehicleInfoState.Name = "IMPlblVehicleInfoState"
        Me.IMPlblVehicleInfoState.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblVehicleInfoState.TabIndex = 186
        Me.IMPlblVehicleInfoState.Text = "Label1"
        '
        'IMPlblEngineNumberData
        '
        Me.IMPlblEngineNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_ENGINE_NUMBER", True))
        Me.IMPlblEngineNumberData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblEngineNumberData.Name = "IMPlblEngineNumberData"
        Me.IMPlblEngineNumberData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblEngineNumberData.TabIndex = 185
        '
        'IMPlblSalvageValueData
        '
        Me.IMPlblSalvageValueData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.SALVAGE_VALUE", True))
        Me.IMPlblSalvageValueData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblSalvageValueData.Name = "IMPlblSalvageValueData"
        Me.IMPlblSalvageValueData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblSalvageValueData.TabIndex = 184
        '
        'IMPlblCollectionsData
        '
        Me.IMPlblCollectionsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.COLLECTIONS", True))
        Me.IMPlblCollectionsData.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblCollectionsData.Name = "IMPlblCollectionsData"
        Me.IMPlblCollectionsData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblCollectionsData.TabIndex = 183
        Me.IMPlblCollectionsData.Text = "IMPlblCollectionsData"
        '
        'IMPlblCollections
        '
        Me.IMPlblCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblCollections.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblCollections.Location = New System.Drawing.Point(600, 264)
        Me.IMPlblCollections.Name = "IMPlblCollections"
        Me.IMPlblCollections.Size = New System.Drawing.Size(80, 23)
        Me.IMPlblCollections.TabIndex = 182
        Me.IMPlblCollections.Text = "-"
        Me.IMPlblCollections.UseMnemonic = False
        '
        'IMPCollections
        '
        Me.IMPCollections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPCollections.LinkColor = System.Drawing.Color.Navy
        Me.IMPCollections.Location = New System.Drawing.Point(480, 264)
        Me.IMPCollections.Name = "IMPCollections"
        Me.IMPCollections.Size = New System.Drawing.Size(112, 23)
        Me.IMPCollections.TabIndex = 181
        Me.IMPCollections.TabStop = True
        Me.IMPCollections.Text = "Lien Write-Off"
        Me.IMPCollections.UseMnemonic = False
        '
        'IMPlblDropRateData
        '
        Me.IMPlblDropRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.DROP_RATE", True))
        Me.IMPlblDropRateData.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblDropRateData.Name = "IMPlblDropRateData"
        Me.IMPlblDropRateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblDropRateData.TabIndex = 180
        Me.IMPlblDropRateData.Text = "IMPlblDropRateData"
        '
        'IMPlblDropDistData
        '
        Me.IMPlblDropDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.DROP_DISTANCE", True))
        Me.IMPlblDropDistData.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblDropDistData.Name = "IMPlblDropDistData"
        Me.IMPlblDropDistData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblDropDistData.TabIndex = 179
        Me.IMPlblDropDistData.Text = "IMPlblDropDistData"
        '
        'IMPlblPickupRateData
        '
        Me.IMPlblPickupRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.PICKUP_RATE", True))
        Me.IMPlblPickupRateData.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblPickupRateData.Name = "IMPlblPickupRateData"
        Me.IMPlblPickupRateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblPickupRateData.TabIndex = 178
        Me.IMPlblPickupRateData.Text = "IMPlblPickupRateData"
        '
        'IMPlblPickupDistData
        '
        Me.IMPlblPickupDistData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.PICKUP_DISTANCE", True))
        Me.IMPlblPickupDistData.Location = New System.Drawing.Point(20, 20)
        Me.IMPlblPickupDistData.Name = "IMPlblPickupDistData"
        Me.IMPlblPickupDistData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblPickupDistData.TabIndex = 177
        Me.IMPlblPickupDistData.Text = "IMPlblPickupDistData"
        '
        'IMPMileageRate
        '
        Me.IMPMileageRate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPMileageRate.LinkColor = System.Drawing.Color.Navy
        Me.IMPMileageRate.Location = New System.Drawing.Point(240, 216)
        Me.IMPMileageRate.Name = "IMPMileageRate"
        Me.IMPMileageRate.Size = New System.Drawing.Size(112, 23)
        Me.IMPMileageRate.TabIndex = 176
        Me.IMPMileageRate.TabStop = True
        Me.IMPMileageRate.Text = "Mileage Charges"
        Me.IMPMileageRate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.IMPMileageRate.UseMnemonic = False
        '
        'IMPlblMileage
        '
        Me.IMPlblMileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblMileage.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblMileage.Location = New System.Drawing.Point(360, 216)
        Me.IMPlblMileage.Name = "IMPlblMileage"
        Me.IMPlblMileage.Size = New System.Drawing.Size(100, 23)
        Me.IMPlblMileage.TabIndex = 175
        Me.IMPlblMileage.Text = "-"
        Me.IMPlblMileage.UseMnemonic = False
        '
        'IMPCalculator
        '
        Me.IMPCalculator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPCalculator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPCalculator.LinkColor = System.Drawing.Color.Navy
        Me.IMPCalculator.Location = New System.Drawing.Point(480, 168)
        Me.IMPCalculator.Name = "IMPCalculator"
        Me.IMPCalculator.Size = New System.Drawing.Size(72, 23)
        Me.IMPCalculator.TabIndex = 174
        Me.IMPCalculator.TabStop = True
        Me.IMPCalculator.Text = "Calculator"
        Me.IMPCalculator.UseMnemonic = False
        '
        'IMPlblInvoiceNumber
        '
        Me.IMPlblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.IMPlblInvoiceNumber.Location = New System.Drawing.Point(8, 24)
        Me.IMPlblInvoiceNumber.Name = "IMPlblInvoiceNumber"
        Me.IMPlblInvoiceNumber.Size = New System.Drawing.Size(184, 23)
        Me.IMPlblInvoiceNumber.TabIndex = 173
        Me.IMPlblInvoiceNumber.Text = "-"
        Me.IMPlblInvoiceNumber.UseMnemonic = False
        '
        'IMPlblDateAbandoned
        '
        Me.IMPlblDateAbandoned.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblDateAbandoned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblDateAbandoned.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblDateAbandoned.Location = New System.Drawing.Point(419, 72)
        Me.IMPlblDateAbandoned.Name = "IMPlblDateAbandoned"
        Me.IMPlblDateAbandoned.Size = New System.Drawing.Size(349, 23)
        Me.IMPlblDateAbandoned.TabIndex = 30
        Me.IMPlblDateAbandoned.Text = "-"
        Me.IMPlblDateAbandoned.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.IMPlblDateAbandoned.UseMnemonic = False
        '
        'IMPchkTimeLimitData
        '
        Me.IMPchkTimeLimitData.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.NO_STORAGE_LIMIT", True))
        Me.IMPchkTimeLimitData.Location = New System.Drawing.Point(700, 350)
        Me.IMPchkTimeLimitData.Name = "IMPchkTimeLimitData"
        Me.IMPchkTimeLimitData.Size = New System.Drawing.Size(0, 0)
        Me.IMPchkTimeLimitData.TabIndex = 172
        Me.IMPchkTimeLimitData.Text = "IMPchkTimeLimitData"
        '
        'IMPlblTaxRateData
        '
        Me.IMPlblTaxRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.TAX_RATE", True))
        Me.IMPlblTaxRateData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblTaxRateData.Name = "IMPlblTaxRateData"
        Me.IMPlblTaxRateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblTaxRateData.TabIndex = 171
        Me.IMPlblTaxRateData.Text = "0"
        '
        'IMPlblStorageTimeData
        '
        Me.IMPlblStorageTimeData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblStorageTimeData.Name = "IMPlblStorageTimeData"
        Me.IMPlblStorageTimeData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblStorageTimeData.TabIndex = 170
        '
        'IMPlblAuctionDateData
        '
        Me.IMPlblAuctionDateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AUCTION_DATE", True))
        Me.IMPlblAuctionDateData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblAuctionDateData.Name = "IMPlblAuctionDateData"
        Me.IMPlblAuctionDateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblAuctionDateData.TabIndex = 169
        Me.IMPlblAuctionDateData.Text = "IMPlblAuctionDateData"
        '
        'IMPlblReleaseDateData
        '
        Me.IMPlblReleaseDateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.RELEASE_DATE", True))
        Me.IMPlblReleaseDateData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblReleaseDateData.Name = "IMPlblReleaseDateData"
        Me.IMPlblReleaseDateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblReleaseDateData.TabIndex = 168
        Me.IMPlblReleaseDateData.Text = "IMPlblReleaseDateData"
        '
        'IMPlblRemoveStorageData
        '
        Me.IMPlblRemoveStorageData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.REMOVE_STORAGE", True))
        Me.IMPlblRemoveStorageData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblRemoveStorageData.Name = "IMPlblRemoveStorageData"
        Me.IMPlblRemoveStorageData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblRemoveStorageData.TabIndex = 167
        Me.IMPlblRemoveStorageData.Text = "IMPlblRemoveStorageData"
        '
        'IMPlblTimeWorkedData
        '
        Me.IMPlblTimeWorkedData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblTimeWorkedData.Name = "IMPlblTimeWorkedData"
        Me.IMPlblTimeWorkedData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblTimeWorkedData.TabIndex = 166
        Me.IMPlblTimeWorkedData.Text = "IMPlblTimeWorked"
        '
        'IMPlblTimeWorked
        '
        Me.IMPlblTimeWorked.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTimeWorked.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblTimeWorked.Location = New System.Drawing.Point(8, 72)
        Me.IMPlblTimeWorked.Name = "IMPlblTimeWorked"
        Me.IMPlblTimeWorked.Size = New System.Drawing.Size(408, 23)
        Me.IMPlblTimeWorked.TabIndex = 165
        Me.IMPlblTimeWorked.Text = "-"
        Me.IMPlblTimeWorked.UseMnemonic = False
        '
        'IMPlblBalanceDueData
        '
        Me.IMPlblBalanceDueData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblBalanceDueData.Name = "IMPlblBalanceDueData"
        Me.IMPlblBalanceDueData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblBalanceDueData.TabIndex = 164
        Me.IMPlblBalanceDueData.Text = "IMPlblBalanceDueData"
        '
        'IMPlblSOData
        '
        Me.IMPlblSOData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.SO_NAME", True))
        Me.IMPlblSOData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblSOData.Name = "IMPlblSOData"
        Me.IMPlblSOData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblSOData.TabIndex = 163
        Me.IMPlblSOData.Text = "IMPlblSOData"
        '
        'IMPlblLOData
        '
        Me.IMPlblLOData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.LO_NAME", True))
        Me.IMPlblLOData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblLOData.Name = "IMPlblLOData"
        Me.IMPlblLOData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblLOData.TabIndex = 162
        Me.IMPlblLOData.Text = "IMPlblLOData"
        '
        'IMPlblROData
        '
        Me.IMPlblROData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.RO_NAME", True))
        Me.IMPlblROData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblROData.Name = "IMPlblROData"
        Me.IMPlblROData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblROData.TabIndex = 161
        Me.IMPlblROData.Text = "IMPlblROData"
        '
        'IMPlblAVRReturnData
        '
        Me.IMPlblAVRReturnData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AVR_RETURNED", True))
        Me.IMPlblAVRReturnData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblAVRReturnData.Name = "IMPlblAVRReturnData"
        Me.IMPlblAVRReturnData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblAVRReturnData.TabIndex = 160
        Me.IMPlblAVRReturnData.Text = "IMPlblAVRReturnData"
        '
        'IMPlblBillingPOData
        '
        Me.IMPlblBillingPOData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.PO_NUMBER", True))
        Me.IMPlblBillingPOData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblBillingPOData.Name = "IMPlblBillingPOData"
        Me.IMPlblBillingPOData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblBillingPOData.TabIndex = 159
        Me.IMPlblBillingPOData.Text = "IMPlblBillingPOData"
        '
        'IMPlblBillingNameData
        '
        Me.IMPlblBillingNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.BILLING_NAME", True))
        Me.IMPlblBillingNameData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblBillingNameData.Name = "IMPlblBillingNameData"
        Me.IMPlblBillingNameData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblBillingNameData.TabIndex = 158
        Me.IMPlblBillingNameData.Text = "IMPlblBillingNameData"
        '
        'IMPlblHoldTimeData
        '
        Me.IMPlblHoldTimeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.HOLD_TIME", True))
        Me.IMPlblHoldTimeData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblHoldTimeData.Name = "IMPlblHoldTimeData"
        Me.IMPlblHoldTimeData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblHoldTimeData.TabIndex = 157
        Me.IMPlblHoldTimeData.Text = "0"
        '
        'IMPlblStorageRateData
        '
        Me.IMPlblStorageRateData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AGENCY_DAILY_RATE", True))
        Me.IMPlblStorageRateData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblStorageRateData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblStorageRateData.Name = "IMPlblStorageRateData"
        Me.IMPlblStorageRateData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblStorageRateData.TabIndex = 156
        Me.IMPlblStorageRateData.Text = "IMPlblStorageRateData"
        '
        'IMPlblBaseChargeData
        '
        Me.IMPlblBaseChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AGENCY_HOURLY_RATE", True))
        Me.IMPlblBaseChargeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBaseChargeData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblBaseChargeData.Name = "IMPlblBaseChargeData"
        Me.IMPlblBaseChargeData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblBaseChargeData.TabIndex = 155
        Me.IMPlblBaseChargeData.Text = "IMPlblBaseChargeData"
        '
        'IMPlblTaxChargedData
        '
        Me.IMPlblTaxChargedData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.TOTAL_TAX", True))
        Me.IMPlblTaxChargedData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTaxChargedData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblTaxChargedData.Name = "IMPlblTaxChargedData"
        Me.IMPlblTaxChargedData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblTaxChargedData.TabIndex = 154
        Me.IMPlblTaxChargedData.Text = "IMPlblTaxChargedData"
        '
        'IMPlblTotalPaymentsData
        '
        Me.IMPlblTotalPaymentsData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.PAYMENTS_TOTAL", True))
        Me.IMPlblTotalPaymentsData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTotalPaymentsData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblTotalPaymentsData.Name = "IMPlblTotalPaymentsData"
        Me.IMPlblTotalPaymentsData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblTotalPaymentsData.TabIndex = 153
        Me.IMPlblTotalPaymentsData.Text = "IMPlblTotalPayments"
        '
        'IMPlblNetChargeData
        '
        Me.IMPlblNetChargeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.TOTAL_CHARGE", True))
        Me.IMPlblNetChargeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblNetChargeData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblNetChargeData.Name = "IMPlblNetChargeData"
        Me.IMPlblNetChargeData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblNetChargeData.TabIndex = 152
        Me.IMPlblNetChargeData.Text = "IMPlblNetCharge"
        '
        'IMPchkRemoveInventory
        '
        Me.IMPchkRemoveInventory.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.REMOVE_INVENTORY", True))
        Me.IMPchkRemoveInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkRemoveInventory.Location = New System.Drawing.Point(700, 350)
        Me.IMPchkRemoveInventory.Name = "IMPchkRemoveInventory"
        Me.IMPchkRemoveInventory.Size = New System.Drawing.Size(0, 0)
        Me.IMPchkRemoveInventory.TabIndex = 151
        '
        'IMPlblStorageData
        '
        Me.IMPlblStorageData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.STORAGE_LOT", True))
        Me.IMPlblStorageData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblStorageData.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblStorageData.Location = New System.Drawing.Point(144, 144)
        Me.IMPlblStorageData.Name = "IMPlblStorageData"
        Me.IMPlblStorageData.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblStorageData.TabIndex = 150
        '
        'IMPlblVehicleInfoModel
        '
        Me.IMPlblVehicleInfoModel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_MODEL", True))
        Me.IMPlblVehicleInfoModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfoModel.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblVehicleInfoModel.Name = "IMPlblVehicleInfoModel"
        Me.IMPlblVehicleInfoModel.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblVehicleInfoModel.TabIndex = 149
        Me.IMPlblVehicleInfoModel.Text = "IMPlblVehicleInfoModel"
        '
        'IMPlblVehicleInfoMake
        '
        Me.IMPlblVehicleInfoMake.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_MAKE", True))
        Me.IMPlblVehicleInfoMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfoMake.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblVehicleInfoMake.Name = "IMPlblVehicleInfoMake"
        Me.IMPlblVehicleInfoMake.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblVehicleInfoMake.TabIndex = 148
        Me.IMPlblVehicleInfoMake.Text = "IMPlblVehicleInfoMake"
        '
        'IMPlblVehicleInfoYear
        '
        Me.IMPlblVehicleInfoYear.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_YEAR", True))
        Me.IMPlblVehicleInfoYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfoYear.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblVehicleInfoYear.Name = "IMPlblVehicleInfoYear"
        Me.IMPlblVehicleInfoYear.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblVehicleInfoYear.TabIndex = 147
        Me.IMPlblVehicleInfoYear.Text = "IMPlblVehicleInfoYear"
        '
        'IMPlblVehicleInfoLicense
        '
        Me.IMPlblVehicleInfoLicense.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_LICENSE_NUMBER", True))
        Me.IMPlblVehicleInfoLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfoLicense.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblVehicleInfoLicense.Name = "IMPlblVehicleInfoLicense"
        Me.IMPlblVehicleInfoLicense.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblVehicleInfoLicense.TabIndex = 146
        Me.IMPlblVehicleInfoLicense.Text = "IMPlblVehicleInfoLicense"
        '
        'IMPlblVehicleInfoVIN
        '
        Me.IMPlblVehicleInfoVIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.VEHICLE_VIN", True))
        Me.IMPlblVehicleInfoVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfoVIN.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblVehicleInfoVIN.Name = "IMPlblVehicleInfoVIN"
        Me.IMPlblVehicleInfoVIN.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblVehicleInfoVIN.TabIndex = 145
        Me.IMPlblVehicleInfoVIN.Text = "IMPlblVehicleInfoVIN"
        '
        'IMPlblInvoiceNumberData
        '
        Me.IMPlblInvoiceNumberData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.INVOICE_NUMBER", True))
        Me.IMPlblInvoiceNumberData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblInvoiceNumberData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblInvoiceNumberData.Name = "IMPlblInvoiceNumberData"
        Me.IMPlblInvoiceNumberData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblInvoiceNumberData.TabIndex = 144
        Me.IMPlblInvoiceNumberData.Text = "IMPlblInvoiceNumberData"
        '
        'IMPlblAgentNameData
        '
        Me.IMPlblAgentNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AGENT_NAME", True))
        Me.IMPlblAgentNameData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAgentNameData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblAgentNameData.Name = "IMPlblAgentNameData"
        Me.IMPlblAgentNameData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblAgentNameData.TabIndex = 143
        Me.IMPlblAgentNameData.Text = "IMPlblAgentNameData"
        '
        'IMPlblAgencyNameData
        '
        Me.IMPlblAgencyNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.AGENCY_NAME", True))
        Me.IMPlblAgencyNameData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAgencyNameData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblAgencyNameData.Name = "IMPlblAgencyNameData"
        Me.IMPlblAgencyNameData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblAgencyNameData.TabIndex = 142
        Me.IMPlblAgencyNameData.Text = "IMPlblAgencyNameData"
        '
        'IMPlblImpoundEndData
        '
        Me.IMPlblImpoundEndData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.IMPOUND_END", True))
        Me.IMPlblImpoundEndData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblImpoundEndData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblImpoundEndData.Name = "IMPlblImpoundEndData"
        Me.IMPlblImpoundEndData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblImpoundEndData.TabIndex = 141
        Me.IMPlblImpoundEndData.Text = "IMPlblImpoundEndData"
        '
        'IMPlblImpoundStartData
        '
        Me.IMPlblImpoundStartData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.IMPOUND_START", True))
        Me.IMPlblImpoundStartData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblImpoundStartData.Location = New System.Drawing.Point(700, 350)
        Me.IMPlblImpoundStartData.Name = "IMPlblImpoundStartData"
        Me.IMPlblImpoundStartData.Size = New System.Drawing.Size(0, 0)
        Me.IMPlblImpoundStartData.TabIndex = 140
        Me.IMPlblImpoundStartData.Text = "IMPlblImpoundStartData"
        '
        'IMPlblQueryType
        '
        Me.IMPlblQueryType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblQueryType.ForeColor = System.Drawing.Color.Navy
        Me.IMPlblQueryType.Location = New System.Drawing.Point(464, 440)
        Me.IMPlblQueryType.Name = "IMPlblQueryType"
        Me.IMPlblQueryType.Size = New System.Drawing.Size(224, 32)
        Me.IMPlblQueryType.TabIndex = 139
        Me.IMPlblQueryType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IMPlblQueryType.UseMnemonic = False
        '
        'IMPlblCurrentQuery
        '
        Me.IMPlblCurrentQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblCurrentQuery.ForeColor = System.Drawing.Color.Black
        Me.IMPlblCurrentQuery.Location = New System.Drawing.Point(352, 440)
        Me.IMPlblCurrentQuery.Name = "IMPlblCurrentQuery"
        Me.IMPlblCurrentQuery.Size = New System.Drawing.Size(112, 32)
        Me.IMPlblCurrentQuery.TabIndex = 138
        Me.IMPlblCurrentQuery.Text = "Current Query :"
        Me.IMPlblCurrentQuery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IMPlblCurrentQuery.UseMnemonic = False
        '
        'IMPlblNavLocation
        '
        Me.IMPlblNavLocation.BackColor = System.Drawing.Color.White
        Me.IMPlblNavLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IMPlblNavLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblNavLocation.ForeColor = System.Drawing.Color.Navy
        Me.IMPlblNavLocation.Location = New System.Drawing.Point(64, 448)
        Me.IMPlblNavLocation.Name = "IMPlblNavLocation"
        Me.IMPlblNavLocation.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblNavLocation.TabIndex = 137
        Me.IMPlblNavLocation.Text = "No Records"
        Me.IMPlblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMPbtnNavFirst
        '
        Me.IMPbtnNavFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnNavFirst.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnNavFirst.Location = New System.Drawing.Point(8, 448)
        Me.IMPbtnNavFirst.Name = "IMPbtnNavFirst"
        Me.IMPbtnNavFirst.Size = New System.Drawing.Size(32, 23)
        Me.IMPbtnNavFirst.TabIndex = 130
        Me.IMPbtnNavFirst.Text = "<<"
        '
        'IMPbtnNavPrev
        '
        Me.IMPbtnNavPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnNavPrev.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnNavPrev.Location = New System.Drawing.Point(40, 448)
        Me.IMPbtnNavPrev.Name = "IMPbtnNavPrev"
        Me.IMPbtnNavPrev.Size = New System.Drawing.Size(24, 23)
        Me.IMPbtnNavPrev.TabIndex = 131
        Me.IMPbtnNavPrev.Text = "<"
        '
        'IMPbtnNavNext
        '
        Me.IMPbtnNavNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnNavNext.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnNavNext.Location = New System.Drawing.Point(136, 448)
        Me.IMPbtnNavNext.Name = "IMPbtnNavNext"
        Me.IMPbtnNavNext.Size = New System.Drawing.Size(24, 23)
        Me.IMPbtnNavNext.TabIndex = 132
        Me.IMPbtnNavNext.Text = ">"
        '
        'IMPbtnLast
        '
        Me.IMPbtnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnLast.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnLast.Location = New System.Drawing.Point(160, 448)
        Me.IMPbtnLast.Name = "IMPbtnLast"
        Me.IMPbtnLast.Size = New System.Drawing.Size(32, 23)
        Me.IMPbtnLast.TabIndex = 133
        Me.IMPbtnLast.Text = ">>"
        '
        'IMPbtnDelete
        '
        Me.IMPbtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.IMPbtnDelete.Image = CType(resources.GetObject("IMPbtnDelete.Image"), System.Drawing.Image)
        Me.IMPbtnDelete.Location = New System.Drawing.Point(688, 448)
        Me.IMPbtnDelete.Name = "IMPbtnDelete"
        Me.IMPbtnDelete.Size = New System.Drawing.Size(80, 26)
        Me.IMPbtnDelete.TabIndex = 135
        Me.IMPbtnDelete.Text = "Delete"
        Me.IMPbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IMPbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IMPlblAVRReturned
        '
        Me.IMPlblAVRReturned.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblAVRReturned.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPlblAVRReturned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAVRReturned.LinkColor = System.Drawing.Color.Navy
        Me.IMPlblAVRReturned.Location = New System.Drawing.Point(8, 288)
        Me.IMPlblAVRReturned.Name = "IMPlblAVRReturned"
        Me.IMPlblAVRReturned.Size = New System.Drawing.Size(152, 24)
        Me.IMPlblAVRReturned.TabIndex = 76
        Me.IMPlblAVRReturned.TabStop = True
        Me.IMPlblAVRReturned.Text = "Lien Processing Status:"
        Me.IMPlblAVRReturned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IMPlblAVRReturned.UseMnemonic = False
        '
        'IMPMiscInformation
        '
        Me.IMPMiscInformation.BackColor = System.Drawing.Color.Transparent
        Me.IMPMiscInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPMiscInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPMiscInformation.LinkColor = System.Drawing.Color.Navy
        Me.IMPMiscInformation.Location = New System.Drawing.Point(240, 320)
        Me.IMPMiscInformation.Name = "IMPMiscInformation"
        Me.IMPMiscInformation.Size = New System.Drawing.Size(112, 23)
        Me.IMPMiscInformation.TabIndex = 74
        Me.IMPMiscInformation.TabStop = True
        Me.IMPMiscInformation.Text = "Misc. Information"
        Me.IMPMiscInformation.UseMnemonic = False
        '
        'IMPOwnerInformation
        '
        Me.IMPOwnerInformation.BackColor = System.Drawing.Color.Transparent
        Me.IMPOwnerInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPOwnerInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPOwnerInformation.LinkColor = System.Drawing.Color.Navy
        Me.IMPOwnerInformation.Location = New System.Drawing.Point(8, 320)
        Me.IMPOwnerInformation.Name = "IMPOwnerInformation"
        Me.IMPOwnerInformation.Size = New System.Drawing.Size(136, 23)
        Me.IMPOwnerInformation.TabIndex = 71
        Me.IMPOwnerInformation.TabStop = True
        Me.IMPOwnerInformation.Text = "Owner Information"
        Me.IMPOwnerInformation.UseMnemonic = False
        '
        'IMPlblAVRReturn
        '
        Me.IMPlblAVRReturn.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblAVRReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblAVRReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblAVRReturn.Location = New System.Drawing.Point(160, 288)
        Me.IMPlblAVRReturn.Name = "IMPlblAVRReturn"
        Me.IMPlblAVRReturn.Size = New System.Drawing.Size(608, 24)
        Me.IMPlblAVRReturn.TabIndex = 69
        Me.IMPlblAVRReturn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IMPlblAVRReturn.UseMnemonic = False
        '
        'IMPlblDeposit
        '
        Me.IMPlblDeposit.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblDeposit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblDeposit.Location = New System.Drawing.Point(600, 168)
        Me.IMPlblDeposit.Name = "IMPlblDeposit"
        Me.IMPlblDeposit.Size = New System.Drawing.Size(168, 48)
        Me.IMPlblDeposit.TabIndex = 62
        Me.IMPlblDeposit.Text = "-"
        Me.IMPlblDeposit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IMPlblDeposit.UseMnemonic = False

        '
        'IMPPrintHistory
        '
        Me.IMPPrintHistory.BackColor = System.Drawing.Color.Transparent
        Me.IMPPrintHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPPrintHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPPrintHistory.LinkColor = System.Drawing.Color.Navy
        Me.IMPPrintHistory.Location = New System.Drawing.Point(680, 320)
        Me.IMPPrintHistory.Name = "IMPPrintHistory"
        Me.IMPPrintHistory.Size = New System.Drawing.Size(88, 23)
        Me.IMPPrintHistory.TabIndex = 60
        Me.IMPPrintHistory.TabStop = True
        Me.IMPPrintHistory.Text = "Print History"
        Me.IMPPrintHistory.UseMnemonic = False
        '
        'IMPlblBilling
        '
        Me.IMPlblBilling.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblBilling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBilling.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblBilling.Location = New System.Drawing.Point(56, 256)
        Me.IMPlblBilling.Name = "IMPlblBilling"
        Me.IMPlblBilling.Size = New System.Drawing.Size(416, 32)
        Me.IMPlblBilling.TabIndex = 59
        Me.IMPlblBilling.Text = "-"
        Me.IMPlblBilling.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IMPlblBilling.UseMnemonic = False
        '
        'IMPlblTaxCharged
        '
        Me.IMPlblTaxCharged.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblTaxCharged.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTaxCharged.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblTaxCharged.Location = New System.Drawing.Point(600, 240)
        Me.IMPlblTaxCharged.Name = "IMPlblTaxCharged"
        Me.IMPlblTaxCharged.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblTaxCharged.TabIndex = 58
        Me.IMPlblTaxCharged.Text = "-"
        Me.IMPlblTaxCharged.UseMnemonic = False
        '
        'IMPBilling
        '
        Me.IMPBilling.BackColor = System.Drawing.Color.Transparent
        Me.IMPBilling.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPBilling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPBilling.LinkColor = System.Drawing.Color.Navy
        Me.IMPBilling.Location = New System.Drawing.Point(8, 264)
        Me.IMPBilling.Name = "IMPBilling"
        Me.IMPBilling.Size = New System.Drawing.Size(48, 23)
        Me.IMPBilling.TabIndex = 57
        Me.IMPBilling.TabStop = True
        Me.IMPBilling.Text = "Billing"
        Me.IMPBilling.UseMnemonic = False
        '
        'IMPlblTotalPayments
        '
        Me.IMPlblTotalPayments.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblTotalPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblTotalPayments.ForeColor = System.Drawing.Color.DarkGreen
        Me.IMPlblTotalPayments.Location = New System.Drawing.Point(360, 240)
        Me.IMPlblTotalPayments.Name = "IMPlblTotalPayments"
        Me.IMPlblTotalPayments.Size = New System.Drawing.Size(104, 23)
        Me.IMPlblTotalPayments.TabIndex = 56
        Me.IMPlblTotalPayments.Text = "-"
        Me.IMPlblTotalPayments.UseMnemonic = False
        '
        'IMPTaxCharged
        '
        Me.IMPTaxCharged.BackColor = System.Drawing.Color.Transparent
        Me.IMPTaxCharged.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPTaxCharged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPTaxCharged.Location = New System.Drawing.Point(480, 240)
        Me.IMPTaxCharged.Name = "IMPTaxCharged"
        Me.IMPTaxCharged.Size = New System.Drawing.Size(120, 23)
        Me.IMPTaxCharged.TabIndex = 54
        Me.IMPTaxCharged.Text = "Total Tax Charged:"
        Me.IMPTaxCharged.UseMnemonic = False
        '
        'IMPlblNetCharge
        '
        Me.IMPlblNetCharge.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblNetCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblNetCharge.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblNetCharge.Location = New System.Drawing.Point(160, 240)
        Me.IMPlblNetCharge.Name = "IMPlblNetCharge"
        Me.IMPlblNetCharge.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblNetCharge.TabIndex = 53
        Me.IMPlblNetCharge.Text = "-"
        Me.IMPlblNetCharge.UseMnemonic = False
        '
        'IMPlblStorageRate
        '
        Me.IMPlblStorageRate.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblStorageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblStorageRate.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblStorageRate.Location = New System.Drawing.Point(600, 216)
        Me.IMPlblStorageRate.Name = "IMPlblStorageRate"
        Me.IMPlblStorageRate.Size = New System.Drawing.Size(96, 23)
        Me.IMPlblStorageRate.TabIndex = 51
        Me.IMPlblStorageRate.Text = "-"
        Me.IMPlblStorageRate.UseMnemonic = False
        '
        'IMPStorageRate1
        '
        Me.IMPStorageRate1.BackColor = System.Drawing.Color.Transparent
        Me.IMPStorageRate1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPStorageRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPStorageRate1.LinkColor = System.Drawing.Color.Navy
        Me.IMPStorageRate1.Location = New System.Drawing.Point(480, 216)
        Me.IMPStorageRate1.Name = "IMPStorageRate1"
        Me.IMPStorageRate1.Size = New System.Drawing.Size(112, 23)
        Me.IMPStorageRate1.TabIndex = 50
        Me.IMPStorageRate1.TabStop = True
        Me.IMPStorageRate1.Text = "Storage Charges"
        Me.IMPStorageRate1.UseMnemonic = False
        '
        'IMPlblBaseCharge
        '
        Me.IMPlblBaseCharge.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblBaseCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblBaseCharge.ForeColor = System.Drawing.Color.Maroon
        Me.IMPlblBaseCharge.Location = New System.Drawing.Point(160, 216)
        Me.IMPlblBaseCharge.Name = "IMPlblBaseCharge"
        Me.IMPlblBaseCharge.Size = New System.Drawing.Size(72, 23)
        Me.IMPlblBaseCharge.TabIndex = 49
        Me.IMPlblBaseCharge.Text = "-"
        Me.IMPlblBaseCharge.UseMnemonic = False
        '
        'IMPBaseCharge1
        '
        Me.IMPBaseCharge1.BackColor = System.Drawing.Color.Transparent
        Me.IMPBaseCharge1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPBaseCharge1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPBaseCharge1.LinkColor = System.Drawing.Color.Navy
        Me.IMPBaseCharge1.Location = New System.Drawing.Point(8, 216)
        Me.IMPBaseCharge1.Name = "IMPBaseCharge1"
        Me.IMPBaseCharge1.Size = New System.Drawing.Size(144, 23)
        Me.IMPBaseCharge1.TabIndex = 48
        Me.IMPBaseCharge1.TabStop = True
        Me.IMPBaseCharge1.Text = "Base Towing Charges"
        Me.IMPBaseCharge1.UseMnemonic = False
        '
        'IMPPayments
        '
        Me.IMPPayments.BackColor = System.Drawing.Color.Transparent
        Me.IMPPayments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPPayments.LinkColor = System.Drawing.Color.Navy
        Me.IMPPayments.Location = New System.Drawing.Point(248, 240)
        Me.IMPPayments.Name = "IMPPayments"
        Me.IMPPayments.Size = New System.Drawing.Size(104, 23)
        Me.IMPPayments.TabIndex = 47
        Me.IMPPayments.TabStop = True
        Me.IMPPayments.Text = "Total Payments"
        Me.IMPPayments.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.IMPPayments.UseMnemonic = False
        '
        'IMPlblStorage
        '
        Me.IMPlblStorage.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblStorage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblStorage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblStorage.Location = New System.Drawing.Point(216, 144)
        Me.IMPlblStorage.Name = "IMPlblStorage"
        Me.IMPlblStorage.Size = New System.Drawing.Size(552, 23)
        Me.IMPlblStorage.TabIndex = 45
        Me.IMPlblStorage.Text = "-"
        Me.IMPlblStorage.UseMnemonic = False
        '
        'IMPCharges
        '
        Me.IMPCharges.BackColor = System.Drawing.Color.Transparent
        Me.IMPCharges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPCharges.LinkColor = System.Drawing.Color.Navy
        Me.IMPCharges.Location = New System.Drawing.Point(8, 240)
        Me.IMPCharges.Name = "IMPCharges"
        Me.IMPCharges.Size = New System.Drawing.Size(152, 23)
        Me.IMPCharges.TabIndex = 44
        Me.IMPCharges.TabStop = True
        Me.IMPCharges.Text = "Miscellaneous Charges"
        Me.IMPCharges.UseMnemonic = False
        '
        'IMPchkDepositData
        '
        Me.IMPchkDepositData.BackColor = System.Drawing.Color.Transparent
        Me.IMPchkDepositData.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.PAYMENT_DEPOSIT", True))
        Me.IMPchkDepositData.Enabled = False
        Me.IMPchkDepositData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkDepositData.ForeColor = System.Drawing.Color.White
        Me.IMPchkDepositData.Location = New System.Drawing.Point(700, 350)
        Me.IMPchkDepositData.Name = "IMPchkDepositData"
        Me.IMPchkDepositData.Size = New System.Drawing.Size(0, 0)
        Me.IMPchkDepositData.TabIndex = 42
        Me.IMPchkDepositData.UseVisualStyleBackColor = False
        '
        'IMPStorageInformation
        '
        Me.IMPStorageInformation.BackColor = System.Drawing.Color.Transparent
        Me.IMPStorageInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPStorageInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPStorageInformation.LinkColor = System.Drawing.Color.Navy
        Me.IMPStorageInformation.Location = New System.Drawing.Point(8, 144)
        Me.IMPStorageInformation.Name = "IMPStorageInformation"
        Me.IMPStorageInformation.Size = New System.Drawing.Size(128, 23)
        Me.IMPStorageInformation.TabIndex = 39
        Me.IMPStorageInformation.TabStop = True
        Me.IMPStorageInformation.Text = "Storage Information"
        Me.IMPStorageInformation.UseMnemonic = False
        '
        'IMPlblVehicleInfo
        '
        Me.IMPlblVehicleInfo.BackColor = System.Drawing.Color.Transparent
        Me.IMPlblVehicleInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPlblVehicleInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMPlblVehicleInfo.Location = New System.Drawing.Point(144, 120)
        Me.IMPlblVehicleInfo.Name = "IMPlblVehicleInfo"
        Me.IMPlblVehicleInfo.Size = New System.Drawing.Size(624, 23)
        Me.IMPlblVehicleInfo.TabIndex = 38
        Me.IMPlblVehicleInfo.Text = "-"
        Me.IMPlblVehicleInfo.UseMnemonic = False
        '
        'IMPVehicleInformation
        '
        Me.IMPVehicleInformation.BackColor = System.Drawing.Color.Transparent
        Me.IMPVehicleInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IMPVehicleInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPVehicleInformation.LinkColor = System.Drawing.Color.Navy
        Me.IMPVehicleInformation.Location = New System.Drawing.Point(8, 120)
        Me.IMPVehicleInformation.Name = "IMPVehicleInformation"
        Me.IMPVehicleInformation.Size = New System.Drawing.Size(128, 23)
        Me.IMPVehicleInformation.TabIndex = 37
        Me.IMPVehicleInformation.TabStop = True
        Me.IMPVehicleInformation.Text = "Vehicle Information"
        Me.IMPVehicleInformation.UseMnemonic = False
        '
        'IMPchkPrivate
        '
        Me.IMPchkPrivate.BackColor = System.Drawing.Color.Transparent
        Me.IMPchkPrivate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_Impound_Info1, "qry_IMPOUND_INFO.PRIVATE_TOW", True))
        Me.IMPchkPrivate.Enabled = False
        Me.IMPchkPrivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPchkPrivate.ForeColor = System.Drawing.Color.Red
        Me.IMPchkPrivate.Location = New System.Drawing.Point(700, 350)
    End Sub

#End Region

End Class
