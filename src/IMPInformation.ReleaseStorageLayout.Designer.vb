Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.STOdtpAuctionAd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.STOdtpAuctionAd.Location = New System.Drawing.Point(120, 56)
        Me.STOdtpAuctionAd.Name = "STOdtpAuctionAd"
        Me.STOdtpAuctionAd.Size = New System.Drawing.Size(96, 20)
        Me.STOdtpAuctionAd.TabIndex = 25
        '
        'STObtnSaveAuctionAdClear
        '
        Me.STObtnSaveAuctionAdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnSaveAuctionAdClear.ForeColor = System.Drawing.Color.Navy
        Me.STObtnSaveAuctionAdClear.Location = New System.Drawing.Point(288, 56)
        Me.STObtnSaveAuctionAdClear.Name = "STObtnSaveAuctionAdClear"
        Me.STObtnSaveAuctionAdClear.Size = New System.Drawing.Size(72, 23)
        Me.STObtnSaveAuctionAdClear.TabIndex = 27
        Me.STObtnSaveAuctionAdClear.Text = "Clear Date"
        '
        'STObtnSaveAuctionDate
        '
        Me.STObtnSaveAuctionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnSaveAuctionDate.ForeColor = System.Drawing.Color.Navy
        Me.STObtnSaveAuctionDate.Location = New System.Drawing.Point(216, 80)
        Me.STObtnSaveAuctionDate.Name = "STObtnSaveAuctionDate"
        Me.STObtnSaveAuctionDate.Size = New System.Drawing.Size(72, 23)
        Me.STObtnSaveAuctionDate.TabIndex = 30
        Me.STObtnSaveAuctionDate.Text = "Save Date"
        '
        'STOlblAuctionScheduled
        '
        Me.STOlblAuctionScheduled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionScheduled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionScheduled.Location = New System.Drawing.Point(8, 80)
        Me.STOlblAuctionScheduled.Name = "STOlblAuctionScheduled"
        Me.STOlblAuctionScheduled.Size = New System.Drawing.Size(79, 23)
        Me.STOlblAuctionScheduled.TabIndex = 8
        Me.STOlblAuctionScheduled.Text = "Scheduled"
        Me.STOlblAuctionScheduled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOdtpAuctionDate
        '
        Me.STOdtpAuctionDate.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.STOdtpAuctionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOdtpAuctionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.STOdtpAuctionDate.Location = New System.Drawing.Point(88, 80)
        Me.STOdtpAuctionDate.Name = "STOdtpAuctionDate"
        Me.STOdtpAuctionDate.ShowUpDown = True
        Me.STOdtpAuctionDate.Size = New System.Drawing.Size(128, 20)
        Me.STOdtpAuctionDate.TabIndex = 28
        '
        'STObtnSaveAuctionClear
        '
        Me.STObtnSaveAuctionClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnSaveAuctionClear.ForeColor = System.Drawing.Color.Navy
        Me.STObtnSaveAuctionClear.Location = New System.Drawing.Point(288, 80)
        Me.STObtnSaveAuctionClear.Name = "STObtnSaveAuctionClear"
        Me.STObtnSaveAuctionClear.Size = New System.Drawing.Size(72, 23)
        Me.STObtnSaveAuctionClear.TabIndex = 31
        Me.STObtnSaveAuctionClear.Text = "Clear Date"
        '
        'STObtnAutoSetAuction
        '
        Me.STObtnAutoSetAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnAutoSetAuction.ForeColor = System.Drawing.Color.Navy
        Me.STObtnAutoSetAuction.Location = New System.Drawing.Point(288, 24)
        Me.STObtnAutoSetAuction.Name = "STObtnAutoSetAuction"
        Me.STObtnAutoSetAuction.Size = New System.Drawing.Size(72, 23)
        Me.STObtnAutoSetAuction.TabIndex = 24
        Me.STObtnAutoSetAuction.Text = "Set Date"
        '
        'STOcboAutoSetAuction
        '
        Me.STOcboAutoSetAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOcboAutoSetAuction.Items.AddRange(New Object() {"10 Days", "15 Days", "20 Days", "25 Days", "30 Days", "35 Days", "45 Days", "60 Days", "90 Days", "120 Days"})
        Me.STOcboAutoSetAuction.Location = New System.Drawing.Point(192, 24)
        Me.STOcboAutoSetAuction.Name = "STOcboAutoSetAuction"
        Me.STOcboAutoSetAuction.Size = New System.Drawing.Size(96, 24)
        Me.STOcboAutoSetAuction.TabIndex = 23
        '
        'STOchkPostToTowWeb
        '
        Me.STOchkPostToTowWeb.Enabled = False
        Me.STOchkPostToTowWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOchkPostToTowWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOchkPostToTowWeb.Location = New System.Drawing.Point(8, 106)
        Me.STOchkPostToTowWeb.Name = "STOchkPostToTowWeb"
        Me.STOchkPostToTowWeb.Size = New System.Drawing.Size(184, 32)
        Me.STOchkPostToTowWeb.TabIndex = 29
        Me.STOchkPostToTowWeb.Text = "Post to Cloud"
        Me.STOchkPostToTowWeb.Visible = False
        '
        'STOpnlReleaseInfo
        '
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblSOPhone)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblSOZip)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblSOState)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblSOCity)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblSOAddress)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblSOName)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblLOPhone)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblLOZip)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblLOState)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblLOCity)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblLOAddress)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblLOName)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblROPhone)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblROZip)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblROState)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblROCity)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblROAddress)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOlblROName)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOpnlRedeemer)
        Me.STOpnlReleaseInfo.Controls.Add(Me.STOpnlReleaseDate)
        Me.STOpnlReleaseInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.STOpnlReleaseInfo.Location = New System.Drawing.Point(0, 56)
        Me.STOpnlReleaseInfo.Name = "STOpnlReleaseInfo"
        Me.STOpnlReleaseInfo.Size = New System.Drawing.Size(366, 382)
        Me.STOpnlReleaseInfo.TabIndex = 2
        '
        'STOlblSOPhone
        '
        Me.STOlblSOPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_PHONE", True))
        Me.STOlblSOPhone.Location = New System.Drawing.Point(20, 20)
        Me.STOlblSOPhone.Name = "STOlblSOPhone"
        Me.STOlblSOPhone.Size = New System.Drawing.Size(0, 0)
        Me.STOlblSOPhone.TabIndex = 20
        '
        'STOlblSOZip
        '
        Me.STOlblSOZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_ZIP", True))
        Me.STOlblSOZip.Location = New System.Drawing.Point(20, 20)
        Me.STOlblSOZip.Name = "STOlblSOZip"
        Me.STOlblSOZip.Size = New System.Drawing.Size(0, 0)
        Me.STOlblSOZip.TabIndex = 19
        '
        'STOlblSOState
        '
        Me.STOlblSOState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_STATE", True))
        Me.STOlblSOState.Location = New System.Drawing.Point(20, 20)
        Me.STOlblSOState.Name = "STOlblSOState"
        Me.STOlblSOState.Size = New System.Drawing.Size(0, 0)
        Me.STOlblSOState.TabIndex = 18
        '
        'STOlblSOCity
        '
        Me.STOlblSOCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_CITY", True))
        Me.STOlblSOCity.Location = New System.Drawing.Point(20, 20)
        Me.STOlblSOCity.Name = "STOlblSOCity"
        Me.STOlblSOCity.Size = New System.Drawing.Size(0, 0)
        Me.STOlblSOCity.TabIndex = 17
        '
        'STOlblSOAddress
        '
        Me.STOlblSOAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_ADDRESS", True))
        Me.STOlblSOAddress.Location = New System.Drawing.Point(20, 20)
        Me.STOlblSOAddress.Name = "STOlblSOAddress"
        Me.STOlblSOAddress.Size = New System.Drawing.Size(0, 0)
        Me.STOlblSOAddress.TabIndex = 16
        '
        'STOlblSOName
        '
        Me.STOlblSOName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_NAME", True))
        Me.STOlblSOName.Location = New System.Drawing.Point(20, 20)
        Me.STOlblSOName.Name = "STOlblSOName"
        Me.STOlblSOName.Size = New System.Drawing.Size(0, 0)
        Me.STOlblSOName.TabIndex = 15
        '
        'STOlblLOPhone
        '
        Me.STOlblLOPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_PHONE", True))
        Me.STOlblLOPhone.Location = New System.Drawing.Point(20, 20)
        Me.STOlblLOPhone.Name = "STOlblLOPhone"
        Me.STOlblLOPhone.Size = New System.Drawing.Size(0, 0)
        Me.STOlblLOPhone.TabIndex = 14
        '
        'STOlblLOZip
        '
        Me.STOlblLOZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_ZIP", True))
        Me.STOlblLOZip.Location = New System.Drawing.Point(20, 20)
        Me.STOlblLOZip.Name = "STOlblLOZip"
        Me.STOlblLOZip.Size = New System.Drawing.Size(0, 0)
        Me.STOlblLOZip.TabIndex = 13
        '
        'STOlblLOState
        '
        Me.STOlblLOState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_STATE", True))
        Me.STOlblLOState.Location = New System.Drawing.Point(20, 20)
        Me.STOlblLOState.Name = "STOlblLOState"
        Me.STOlblLOState.Size = New System.Drawing.Size(0, 0)
        Me.STOlblLOState.TabIndex = 12
        '
        'STOlblLOCity
        '
        Me.STOlblLOCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_CITY", True))
        Me.STOlblLOCity.Location = New System.Drawing.Point(20, 20)
        Me.STOlblLOCity.Name = "STOlblLOCity"
        Me.STOlblLOCity.Size = New System.Drawing.Size(0, 0)
        Me.STOlblLOCity.TabIndex = 11
        '
        'STOlblLOAddress
        '
        Me.STOlblLOAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_ADDRESS", True))
        Me.STOlblLOAddress.Location = New System.Drawing.Point(20, 20)
        Me.STOlblLOAddress.Name = "STOlblLOAddress"
        Me.STOlblLOAddress.Size = New System.Drawing.Size(0, 0)
        Me.STOlblLOAddress.TabIndex = 10
        '
        'STOlblLOName
        '
        Me.STOlblLOName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_NAME", True))
        Me.STOlblLOName.Location = New System.Drawing.Point(20, 20)
        Me.STOlblLOName.Name = "STOlblLOName"
        Me.STOlblLOName.Size = New System.Drawing.Size(0, 0)
        Me.STOlblLOName.TabIndex = 9
        '
        'STOlblROPhone
        '
        Me.STOlblROPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_PHONE", True))
        Me.STOlblROPhone.Location = New System.Drawing.Point(20, 20)
        Me.STOlblROPhone.Name = "STOlblROPhone"
        Me.STOlblROPhone.Size = New System.Drawing.Size(0, 0)
        Me.STOlblROPhone.TabIndex = 8
        '
        'STOlblROZip
        '
        Me.STOlblROZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_ZIP", True))
        Me.STOlblROZip.Location = New System.Drawing.Point(20, 20)
        Me.STOlblROZip.Name = "STOlblROZip"
        Me.STOlblROZip.Size = New System.Drawing.Size(0, 0)
        Me.STOlblROZip.TabIndex = 7
        '
        'STOlblROState
        '
        Me.STOlblROState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_STATE", True))
        Me.STOlblROState.Location = New System.Drawing.Point(20, 20)
        Me.STOlblROState.Name = "STOlblROState"
        Me.STOlblROState.Size = New System.Drawing.Size(0, 0)
        Me.STOlblROState.TabIndex = 6
        '
        'STOlblROCity
        '
        Me.STOlblROCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_CITY", True))
        Me.STOlblROCity.Location = New System.Drawing.Point(20, 20)
        Me.STOlblROCity.Name = "STOlblROCity"
        Me.STOlblROCity.Size = New System.Drawing.Size(0, 0)
        Me.STOlblROCity.TabIndex = 5
        '
        'STOlblROAddress
        '
        Me.STOlblROAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_ADDRESS", True))
        Me.STOlblROAddress.Location = New System.Drawing.Point(20, 20)
        Me.STOlblROAddress.Name = "STOlblROAddress"
        Me.STOlblROAddress.Size = New System.Drawing.Size(0, 0)
        Me.STOlblROAddress.TabIndex = 4
        '
        'STOlblROName
        '
        Me.STOlblROName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_NAME", True))
        Me.STOlblROName.Location = New System.Drawing.Point(20, 20)
        Me.STOlblROName.Name = "STOlblROName"
        Me.STOlblROName.Size = New System.Drawing.Size(0, 0)
        Me.STOlblROName.TabIndex = 3
        '
        'STOpnlRedeemer
        '
        Me.STOpnlRedeemer.Controls.Add(Me.STOgbxRedeemer)
        Me.STOpnlRedeemer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOpnlRedeemer.Location = New System.Drawing.Point(0, 144)
        Me.STOpnlRedeemer.Name = "STOpnlRedeemer"
        Me.STOpnlRedeemer.Size = New System.Drawing.Size(366, 238)
        Me.STOpnlRedeemer.TabIndex = 2
        '
        'STOgbxRedeemer
        '
        Me.STOgbxRedeemer.Controls.Add(Me.STOcboReleaseWriteOff)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseWriteOff)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseWriteOff)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseQTY)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseQTY)
        Me.STOgbxRedeemer.Controls.Add(Me.STObtnReleasePrint)
        Me.STOgbxRedeemer.Controls.Add(Me.STOcboReleasePrint)
        Me.STOgbxRedeemer.Controls.Add(Me.STObtnReleasePayment)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleasePhone)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseName)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseDL)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseZip)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseState)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseCity)
        Me.STOgbxRedeemer.Controls.Add(Me.STOtxtReleaseAddress)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseDL)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseZip)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseState)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseCity)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseAddress)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleasePhone)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblReleaseName)
        Me.STOgbxRedeemer.Controls.Add(Me.STOchkReleaseWriteOff)
        Me.STOgbxRedeemer.Controls.Add(Me.STOlblApplyOwnerInfo)
        Me.STOgbxRedeemer.Controls.Add(Me.STObtnUseLO)
        Me.STOgbxRedeemer.Controls.Add(Me.STObtnUseRO)
        Me.STOgbxRedeemer.Controls.Add(Me.STObtnUseSO)
        Me.STOgbxRedeemer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOgbxRedeemer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STOgbxRedeemer.ForeColor = System.Drawing.Color.Navy
        Me.STOgbxRedeemer.Location = New System.Drawing.Point(0, 0)
        Me.STOgbxRedeemer.Name = "STOgbxRedeemer"
        Me.STOgbxRedeemer.Size = New System.Drawing.Size(366, 238)
        Me.STOgbxRedeemer.TabIndex = 2
        Me.STOgbxRedeemer.TabStop = False
        Me.STOgbxRedeemer.Text = "Redeemer Information"
        '
        'STOcboReleaseWriteOff
        '
        Me.STOcboReleaseWriteOff.DataSource = Me.DS_tbl_REPORT_CODES4
        Me.STOcboReleaseWriteOff.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.STOcboReleaseWriteOff.Enabled = False
        Me.STOcboReleaseWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOcboReleaseWriteOff.Location = New System.Drawing.Point(64, 200)
        Me.STOcboReleaseWriteOff.Name = "STOcboReleaseWriteOff"
        Me.STOcboReleaseWriteOff.Size = New System.Drawing.Size(88, 24)
        Me.STOcboReleaseWriteOff.TabIndex = 222
        '
        'STOtxtReleaseWriteOff
        '
        Me.STOtxtReleaseWriteOff.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE.LIEN_SALE_REASON", True))
        Me.STOtxtReleaseWriteOff.Enabled = False
        Me.STOtxtReleaseWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseWriteOff.Location = New System.Drawing.Point(152, 200)
        Me.STOtxtReleaseWriteOff.Name = "STOtxtReleaseWriteOff"
        Me.STOtxtReleaseWriteOff.Size = New System.Drawing.Size(208, 22)
        Me.STOtxtReleaseWriteOff.TabIndex = 223
        Me.STOtxtReleaseWriteOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblReleaseWriteOff
        '
        Me.STOlblReleaseWriteOff.Enabled = False
        Me.STOlblReleaseWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseWriteOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseWriteOff.Location = New System.Drawing.Point(7, 200)
        Me.STOlblReleaseWriteOff.Name = "STOlblReleaseWriteOff"
        Me.STOlblReleaseWriteOff.Size = New System.Drawing.Size(57, 23)
        Me.STOlblReleaseWriteOff.TabIndex = 221
        Me.STOlblReleaseWriteOff.Text = "Reason"
        Me.STOlblReleaseWriteOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleaseQTY
        '
        Me.STOlblReleaseQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseQTY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseQTY.Location = New System.Drawing.Point(256, 176)
        Me.STOlblReleaseQTY.Name = "STOlblReleaseQTY"
        Me.STOlblReleaseQTY.Size = New System.Drawing.Size(40, 23)
        Me.STOlblReleaseQTY.TabIndex = 207
        Me.STOlblReleaseQTY.Text = "QTY"
        Me.STOlblReleaseQTY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOtxtReleaseQTY
        '
        Me.STOtxtReleaseQTY.Enabled = False
        Me.STOtxtReleaseQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseQTY.Location = New System.Drawing.Point(296, 176)
        Me.STOtxtReleaseQTY.Name = "STOtxtReleaseQTY"
        Me.STOtxtReleaseQTY.Size = New System.Drawing.Size(32, 22)
        Me.STOtxtReleaseQTY.TabIndex = 28
        Me.STOtxtReleaseQTY.Text = "2"
        Me.STOtxtReleaseQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STObtnReleasePrint
        '
        Me.STObtnReleasePrint.Enabled = False
        Me.STObtnReleasePrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnReleasePrint.ForeColor = System.Drawing.Color.Navy
        Me.STObtnReleasePrint.Image = CType(resources.GetObject("STObtnReleasePrint.Image"), System.Drawing.Image)
        Me.STObtnReleasePrint.Location = New System.Drawing.Point(328, 175)
        Me.STObtnReleasePrint.Name = "STObtnReleasePrint"
        Me.STObtnReleasePrint.Size = New System.Drawing.Size(32, 24)
        Me.STObtnReleasePrint.TabIndex = 29
        '
        'STOcboReleasePrint
        '
        Me.STOcboReleasePrint.Enabled = False
        Me.STOcboReleasePrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOcboReleasePrint.Items.AddRange(New Object() {"Print Standard Receipt", "Print Detailed Receipt"})
        Me.STOcboReleasePrint.Location = New System.Drawing.Point(200, 152)
        Me.STOcboReleasePrint.Name = "STOcboReleasePrint"
        Me.STOcboReleasePrint.Size = New System.Drawing.Size(160, 21)
        Me.STOcboReleasePrint.TabIndex = 27
        Me.STOcboReleasePrint.Text = "Print Standard Receipt"
        '
        'STObtnReleasePayment
        '
        Me.STObtnReleasePayment.Enabled = False
        Me.STObtnReleasePayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnReleasePayment.ForeColor = System.Drawing.Color.Navy
        Me.STObtnReleasePayment.Location = New System.Drawing.Point(8, 152)
        Me.STObtnReleasePayment.Name = "STObtnReleasePayment"
        Me.STObtnReleasePayment.Size = New System.Drawing.Size(88, 23)
        Me.STObtnReleasePayment.TabIndex = 25
        Me.STObtnReleasePayment.Text = "Apply Payment"
        '
        'STOtxtReleasePhone
        '
        Me.STOtxtReleasePhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_NAME_PHONE", True))
        Me.STOtxtReleasePhone.Enabled = False
        Me.STOtxtReleasePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleasePhone.Location = New System.Drawing.Point(248, 120)
        Me.STOtxtReleasePhone.Name = "STOtxtReleasePhone"
        Me.STOtxtReleasePhone.Size = New System.Drawing.Size(112, 22)
        Me.STOtxtReleasePhone.TabIndex = 23
        Me.STOtxtReleasePhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtReleaseName
        '
        Me.STOtxtReleaseName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_NAME", True))
        Me.STOtxtReleaseName.Enabled = False
        Me.STOtxtReleaseName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseName.Location = New System.Drawing.Point(72, 48)
        Me.STOtxtReleaseName.Name = "STOtxtReleaseName"
        Me.STOtxtReleaseName.Size = New System.Drawing.Size(288, 22)
        Me.STOtxtReleaseName.TabIndex = 18
        Me.STOtxtReleaseName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtReleaseDL
        '
        Me.STOtxtReleaseDL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_DRIVER_LICENSE", True))
        Me.STOtxtReleaseDL.Enabled = False
        Me.STOtxtReleaseDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseDL.Location = New System.Drawing.Point(20, 20)
        Me.STOtxtReleaseDL.Name = "STOtxtReleaseDL"
        Me.STOtxtReleaseDL.Size = New System.Drawing.Size(0, 22)
        Me.STOtxtReleaseDL.TabIndex = 24
        Me.STOtxtReleaseDL.TabStop = False
        Me.STOtxtReleaseDL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtReleaseZip
        '
        Me.STOtxtReleaseZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_NAME_ZIP", True))
        Me.STOtxtReleaseZip.Enabled = False
        Me.STOtxtReleaseZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseZip.Location = New System.Drawing.Point(112, 120)
        Me.STOtxtReleaseZip.Name = "STOtxtReleaseZip"
        Me.STOtxtReleaseZip.Size = New System.Drawing.Size(88, 22)
        Me.STOtxtReleaseZip.TabIndex = 22
        Me.STOtxtReleaseZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtReleaseState
        '
        Me.STOtxtReleaseState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_NAME_STATE", True))
        Me.STOtxtReleaseState.Enabled = False
        Me.STOtxtReleaseState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseState.Location = New System.Drawing.Point(48, 120)
        Me.STOtxtReleaseState.Name = "STOtxtReleaseState"
        Me.STOtxtReleaseState.Size = New System.Drawing.Size(32, 22)
        Me.STOtxtReleaseState.TabIndex = 21
        Me.STOtxtReleaseState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtReleaseCity
        '
        Me.STOtxtReleaseCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_NAME_CITY", True))
        Me.STOtxtReleaseCity.Enabled = False
        Me.STOtxtReleaseCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseCity.Location = New System.Drawing.Point(48, 96)
        Me.STOtxtReleaseCity.Name = "STOtxtReleaseCity"
        Me.STOtxtReleaseCity.Size = New System.Drawing.Size(312, 22)
        Me.STOtxtReleaseCity.TabIndex = 20
        Me.STOtxtReleaseCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtReleaseAddress
        '
        Me.STOtxtReleaseAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_NAME_STREET", True))
        Me.STOtxtReleaseAddress.Enabled = False
        Me.STOtxtReleaseAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtReleaseAddress.Location = New System.Drawing.Point(72, 72)
        Me.STOtxtReleaseAddress.Name = "STOtxtReleaseAddress"
        Me.STOtxtReleaseAddress.Size = New System.Drawing.Size(288, 22)
        Me.STOtxtReleaseAddress.TabIndex = 19
        Me.STOtxtReleaseAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblReleaseDL
        '
        Me.STOlblReleaseDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseDL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseDL.Location = New System.Drawing.Point(20, 20)
        Me.STOlblReleaseDL.Name = "STOlblReleaseDL"
        Me.STOlblReleaseDL.Size = New System.Drawing.Size(0, 0)
        Me.STOlblReleaseDL.TabIndex = 15
        Me.STOlblReleaseDL.Text = "Driver's Licence #"
        Me.STOlblReleaseDL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleaseZip
        '
        Me.STOlblReleaseZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseZip.Location = New System.Drawing.Point(80, 120)
        Me.STOlblReleaseZip.Name = "STOlblReleaseZip"
        Me.STOlblReleaseZip.Size = New System.Drawing.Size(32, 23)
        Me.STOlblReleaseZip.TabIndex = 14
        Me.STOlblReleaseZip.Text = "Zip"
        Me.STOlblReleaseZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOlblReleaseState
        '
        Me.STOlblReleaseState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseState.Location = New System.Drawing.Point(8, 120)
        Me.STOlblReleaseState.Name = "STOlblReleaseState"
        Me.STOlblReleaseState.Size = New System.Drawing.Size(40, 23)
        Me.STOlblReleaseState.TabIndex = 13
        Me.STOlblReleaseState.Text = "State"
        Me.STOlblReleaseState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleaseCity
        '
        Me.STOlblReleaseCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseCity.Location = New System.Drawing.Point(8, 96)
        Me.STOlblReleaseCity.Name = "STOlblReleaseCity"
        Me.STOlblReleaseCity.Size = New System.Drawing.Size(32, 23)
        Me.STOlblReleaseCity.TabIndex = 12
        Me.STOlblReleaseCity.Text = "City"
        Me.STOlblReleaseCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleaseAddress
        '
        Me.STOlblReleaseAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseAddress.Location = New System.Drawing.Point(8, 72)
        Me.STOlblReleaseAddress.Name = "STOlblReleaseAddress"
        Me.STOlblReleaseAddress.Size = New System.Drawing.Size(64, 23)
        Me.STOlblReleaseAddress.TabIndex = 11
        Me.STOlblReleaseAddress.Text = "Address"
        Me.STOlblReleaseAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleasePhone
        '
        Me.STOlblReleasePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleasePhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleasePhone.Location = New System.Drawing.Point(200, 120)
        Me.STOlblReleasePhone.Name = "STOlblReleasePhone"
        Me.STOlblReleasePhone.Size = New System.Drawing.Size(48, 23)
        Me.STOlblReleasePhone.TabIndex = 10
        Me.STOlblReleasePhone.Text = "Phone"
        Me.STOlblReleasePhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STOlblReleaseName
        '
        Me.STOlblReleaseName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseName.Location = New System.Drawing.Point(8, 48)
        Me.STOlblReleaseName.Name = "STOlblReleaseName"
        Me.STOlblReleaseName.Size = New System.Drawing.Size(48, 23)
        Me.STOlblReleaseName.TabIndex = 9
        Me.STOlblReleaseName.Text = "Name"
        Me.STOlblReleaseName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOchkReleaseWriteOff
        '
        Me.STOchkReleaseWriteOff.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE.LIEN_SALE_WRITEOFF", True))
        Me.STOchkReleaseWriteOff.Enabled = False
        Me.STOchkReleaseWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOchkReleaseWriteOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOchkReleaseWriteOff.Location = New System.Drawing.Point(8, 176)
        Me.STOchkReleaseWriteOff.Name = "STOchkReleaseWriteOff"
        Me.STOchkReleaseWriteOff.Size = New System.Drawing.Size(200, 24)
        Me.STOchkReleaseWriteOff.TabIndex = 26
        Me.STOchkReleaseWriteOff.Text = "Write-Off Remaining Balance"
        '
        'STOlblApplyOwnerInfo
        '
        Me.STOlblApplyOwnerInfo.Enabled = False
        Me.STOlblApplyOwnerInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblApplyOwnerInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblApplyOwnerInfo.Location = New System.Drawing.Point(8, 20)
        Me.STOlblApplyOwnerInfo.Name = "STOlblApplyOwnerInfo"
        Me.STOlblApplyOwnerInfo.Size = New System.Drawing.Size(152, 23)
        Me.STOlblApplyOwnerInfo.TabIndex = 51
        Me.STOlblApplyOwnerInfo.Text = "Load Owner Information"
        Me.STOlblApplyOwnerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STObtnUseLO
        '
        Me.STObtnUseLO.Enabled = False
        Me.STObtnUseLO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnUseLO.ForeColor = System.Drawing.Color.Navy
        Me.STObtnUseLO.Location = New System.Drawing.Point(224, 20)
        Me.STObtnUseLO.Name = "STObtnUseLO"
        Me.STObtnUseLO.Size = New System.Drawing.Size(64, 23)
        Me.STObtnUseLO.TabIndex = 12
        Me.STObtnUseLO.Text = "LO Info"
        '
        'STObtnUseRO
        '
        Me.STObtnUseRO.Enabled = False
        Me.STObtnUseRO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnUseRO.ForeColor = System.Drawing.Color.Navy
        Me.STObtnUseRO.Location = New System.Drawing.Point(160, 20)
        Me.STObtnUseRO.Name = "STObtnUseRO"
        Me.STObtnUseRO.Size = New System.Drawing.Size(64, 23)
        Me.STObtnUseRO.TabIndex = 11
        Me.STObtnUseRO.Text = "RO Info"
        '
        'STObtnUseSO
        '
        Me.STObtnUseSO.Enabled = False
        Me.STObtnUseSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnUseSO.ForeColor = System.Drawing.Color.Navy
        Me.STObtnUseSO.Location = New System.Drawing.Point(304, 24)
        Me.STObtnUseSO.Name = "STObtnUseSO"
        Me.STObtnUseSO.Size = New System.Drawing.Size(8, 8)
        Me.STObtnUseSO.TabIndex = 13
        Me.STObtnUseSO.Text = "SRO Info"
        Me.STObtnUseSO.Visible = False
        '
        'STOpnlReleaseDate
        '
        Me.STOpnlReleaseDate.Controls.Add(Me.STOgbxReleaseDate)
        Me.STOpnlReleaseDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.STOpnlReleaseDate.Location = New System.Drawing.Point(0, 0)
        Me.STOpnlReleaseDate.Name = "STOpnlReleaseDate"
        Me.STOpnlReleaseDate.Size = New System.Drawing.Size(366, 144)
        Me.STOpnlReleaseDate.TabIndex = 0
        '
        'STOgbxReleaseDate
        '
        Me.STOgbxReleaseDate.Controls.Add(Me.STOlblReleaseDate)
        Me.STOgbxReleaseDate.Controls.Add(Me.STObtnSaveReleaseDate)
        Me.STOgbxReleaseDate.Controls.Add(Me.STOlblReleaseDateTime)
        Me.STOgbxReleaseDate.Controls.Add(Me.STOdtpReleaseDate)
        Me.STOgbxReleaseDate.Controls.Add(Me.STObtnReleaseClear)
        Me.STOgbxReleaseDate.Controls.Add(Me.STOtxtRemoveStorage)
        Me.STOgbxReleaseDate.Controls.Add(Me.STOlblRemoveStorage)
        Me.STOgbxReleaseDate.Controls.Add(Me.STOchkNoStorageLimit)
        Me.STOgbxReleaseDate.Controls.Add(Me.STOchkRemoveStorage)
        Me.STOgbxReleaseDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOgbxReleaseDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STOgbxReleaseDate.ForeColor = System.Drawing.Color.Navy
        Me.STOgbxReleaseDate.Location = New System.Drawing.Point(0, 0)
        Me.STOgbxReleaseDate.Name = "STOgbxReleaseDate"
        Me.STOgbxReleaseDate.Size = New System.Drawing.Size(366, 144)
        Me.STOgbxReleaseDate.TabIndex = 1
        Me.STOgbxReleaseDate.TabStop = False
        Me.STOgbxReleaseDate.Text = "Storage Time"
        '
        'STOlblReleaseDate
        '
        Me.STOlblReleaseDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_DATE", True))
        Me.STOlblReleaseDate.Location = New System.Drawing.Point(20, 20)
        Me.STOlblReleaseDate.Name = "STOlblReleaseDate"
        Me.STOlblReleaseDate.Size = New System.Drawing.Size(0, 0)
        Me.STOlblReleaseDate.TabIndex = 9
        '
        'STObtnSaveReleaseDate
        '
        Me.STObtnSaveReleaseDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnSaveReleaseDate.ForeColor = System.Drawing.Color.Navy
        Me.STObtnSaveReleaseDate.Location = New System.Drawing.Point(226, 32)
        Me.STObtnSaveReleaseDate.Name = "STObtnSaveReleaseDate"
        Me.STObtnSaveReleaseDate.Size = New System.Drawing.Size(66, 23)
        Me.STObtnSaveReleaseDate.TabIndex = 10
        Me.STObtnSaveReleaseDate.Text = "Save Date"
        '
        'STOlblReleaseDateTime
        '
        Me.STOlblReleaseDateTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseDateTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseDateTime.Location = New System.Drawing.Point(8, 32)
        Me.STOlblReleaseDateTime.Name = "STOlblReleaseDateTime"
        Me.STOlblReleaseDateTime.Size = New System.Drawing.Size(88, 23)
        Me.STOlblReleaseDateTime.TabIndex = 8
        Me.STOlblReleaseDateTime.Text = "Stop Storage"
        '
        'STOdtpReleaseDate
        '
        Me.STOdtpReleaseDate.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.STOdtpReleaseDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOdtpReleaseDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.STOdtpReleaseDate.Location = New System.Drawing.Point(96, 32)
        Me.STOdtpReleaseDate.Name = "STOdtpReleaseDate"
        Me.STOdtpReleaseDate.ShowUpDown = True
        Me.STOdtpReleaseDate.Size = New System.Drawing.Size(124, 20)
        Me.STOdtpReleaseDate.TabIndex = 9
        '
        'STObtnReleaseClear
        '
        Me.STObtnReleaseClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnReleaseClear.ForeColor = System.Drawing.Color.Navy
        Me.STObtnReleaseClear.Location = New System.Drawing.Point(294, 32)
        Me.STObtnReleaseClear.Name = "STObtnReleaseClear"
        Me.STObtnReleaseClear.Size = New System.Drawing.Size(66, 23)
        Me.STObtnReleaseClear.TabIndex = 11
        Me.STObtnReleaseClear.Text = "Clear Date"
        '
        'STOtxtRemoveStorage
        '
        Me.STOtxtRemoveStorage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.REMOVE_STORAGE", True))
        Me.STOtxtRemoveStorage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtRemoveStorage.Location = New System.Drawing.Point(168, 96)
        Me.STOtxtRemoveStorage.Name = "STOtxtRemoveStorage"
        Me.STOtxtRemoveStorage.Size = New System.Drawing.Size(48, 22)
        Me.STOtxtRemoveStorage.TabIndex = 13
        Me.STOtxtRemoveStorage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblRemoveStorage
        '
        Me.STOlblRemoveStorage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblRemoveStorage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblRemoveStorage.Location = New System.Drawing.Point(8, 96)
        Me.STOlblRemoveStorage.Name = "STOlblRemoveStorage"
        Me.STOlblRemoveStorage.Size = New System.Drawing.Size(154, 23)
        Me.STOlblRemoveStorage.TabIndex = 10
        Me.STOlblRemoveStorage.Text = "Remove Storage (Days)"
        Me.STOlblRemoveStorage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOchkNoStorageLimit
        '
        Me.STOchkNoStorageLimit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.NO_STORAGE_LIMIT", True))
        Me.STOchkNoStorageLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOchkNoStorageLimit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOchkNoStorageLimit.Location = New System.Drawing.Point(224, 88)
        Me.STOchkNoStorageLimit.Name = "STOchkNoStorageLimit"
        Me.STOchkNoStorageLimit.Size = New System.Drawing.Size(136, 40)
        Me.STOchkNoStorageLimit.TabIndex = 14
        Me.STOchkNoStorageLimit.Text = "No Limit on Storage Charges"
        '
        'STOchkRemoveStorage
        '
        Me.STOchkRemoveStorage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.REMOVE_INVENTORY", True))
        Me.STOchkRemoveStorage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOchkRemoveStorage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOchkRemoveStorage.Location = New System.Drawing.Point(16, 64)
        Me.STOchkRemoveStorage.Name = "STOchkRemoveStorage"
        Me.STOchkRemoveStorage.Size = New System.Drawing.Size(264, 24)
        Me.STOchkRemoveStorage.TabIndex = 12
        Me.STOchkRemoveStorage.Text = "Remove Vehicle from Current Inventory"
        '
        'STOpnlStorageInfo
        '
        Me.STOpnlStorageInfo.Controls.Add(Me.STOgbxStorageInfo)
        Me.STOpnlStorageInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.STOpnlStorageInfo.Location = New System.Drawing.Point(0, 0)
        Me.STOpnlStorageInfo.Name = "STOpnlStorageInfo"
        Me.STOpnlStorageInfo.Size = New System.Drawing.Size(734, 56)
        Me.STOpnlStorageInfo.TabIndex = 0
        '
        'STOgbxStorageInfo
        '
        Me.STOgbxStorageInfo.Controls.Add(Me.STOlblYardArrival)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOdtpYardArrival)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOlblDataCollections)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOlblDataReleaseAlias)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOradAuction)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOradRelease)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOlblStorageLot)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOtxtHoldTime)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOtxtStorageLot)
        Me.STOgbxStorageInfo.Controls.Add(Me.STOlblHoldTime)
        Me.STOgbxStorageInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOgbxStorageInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STOgbxStorageInfo.ForeColor = System.Drawing.Color.Navy
        Me.STOgbxStorageInfo.Location = New System.Drawing.Point(0, 0)
        Me.STOgbxStorageInfo.Name = "STOgbxStorageInfo"
        Me.STOgbxStorageInfo.Size = New System.Drawing.Size(734, 56)
        Me.STOgbxStorageInfo.TabIndex = 0
        Me.STOgbxStorageInfo.TabStop = False
        Me.STOgbxStorageInfo.Text = "Storage Information"
        '
        'STOlblYardArrival
        '
        Me.STOlblYardArrival.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblYardArrival.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblYardArrival.Location = New System.Drawing.Point(8, 25)
        Me.STOlblYardArrival.Name = "STOlblYardArrival"
        Me.STOlblYardArrival.Size = New System.Drawing.Size(81, 23)
        Me.STOlblYardArrival.TabIndex = 56
        Me.STOlblYardArrival.Text = "Yard Arrival"
        Me.STOlblYardArrival.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOdtpYardArrival
        '
        Me.STOdtpYardArrival.CustomFormat = "MM/dd/yyyy HH:mm"
        Me.STOdtpYardArrival.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.DROP_TIME_ACTUAL", True))
        Me.STOdtpYardArrival.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOdtpYardArrival.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.STOdtpYardArrival.Location = New System.Drawing.Point(95, 25)
        Me.STOdtpYardArrival.Name = "STOdtpYardArrival"
        Me.STOdtpYardArrival.ShowUpDown = True
        Me.STOdtpYardArrival.Size = New System.Drawing.Size(136, 21)
        Me.STOdtpYardArrival.TabIndex = 4
        '
        'STOlblDataCollections
        '
        Me.STOlblDataCollections.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.COLLECTIONS", True))
        Me.STOlblDataCollections.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataCollections.Name = "STOlblDataCollections"
        Me.STOlblDataCollections.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataCollections.TabIndex = 54
        '
        'STOlblDataReleaseAlias
        '
        Me.STOlblDataReleaseAlias.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RELEASE_ALIAS", True))
        Me.STOlblDataReleaseAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblDataReleaseAlias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblDataReleaseAlias.Location = New System.Drawing.Point(20, 20)
        Me.STOlblDataReleaseAlias.Name = "STOlblDataReleaseAlias"
        Me.STOlblDataReleaseAlias.Size = New System.Drawing.Size(0, 0)
        Me.STOlblDataReleaseAlias.TabIndex = 52
        '
        'STOradAuction
        '
        Me.STOradAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOradAuction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOradAuction.Location = New System.Drawing.Point(644, 24)
        Me.STOradAuction.Name = "STOradAuction"
        Me.STOradAuction.Size = New System.Drawing.Size(80, 24)
        Me.STOradAuction.TabIndex = 8
        Me.STOradAuction.Text = "Auction"
        '
        'STOradRelease
        '
        Me.STOradRelease.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOradRelease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOradRelease.Location = New System.Drawing.Point(556, 24)
        Me.STOradRelease.Name = "STOradRelease"
        Me.STOradRelease.Size = New System.Drawing.Size(80, 24)
        Me.STOradRelease.TabIndex = 7
        Me.STOradRelease.Text = "Release"
        '
        'STOlblStorageLot
        '
        Me.STOlblStorageLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblStorageLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblStorageLot.Location = New System.Drawing.Point(235, 24)
        Me.STOlblStorageLot.Name = "STOlblStorageLot"
        Me.STOlblStorageLot.Size = New System.Drawing.Size(37, 23)
        Me.STOlblStorageLot.TabIndex = 8
        Me.STOlblStorageLot.Text = "Lot #"
        Me.STOlblStorageLot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOtxtHoldTime
        '
        Me.STOtxtHoldTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.HOLD_TIME", True))
        Me.STOtxtHoldTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtHoldTime.Location = New System.Drawing.Point(445, 24)
        Me.STOtxtHoldTime.Name = "STOtxtHoldTime"
        Me.STOtxtHoldTime.Size = New System.Drawing.Size(42, 22)
        Me.STOtxtHoldTime.TabIndex = 6
        Me.STOtxtHoldTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtStorageLot
        '
        Me.STOtxtStorageLot.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.STORAGE_LOT", True))
        Me.STOtxtStorageLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtStorageLot.Location = New System.Drawing.Point(275, 24)
        Me.STOtxtStorageLot.Name = "STOtxtStorageLot"
        Me.STOtxtStorageLot.Size = New System.Drawing.Size(80, 22)
        Me.STOtxtStorageLot.TabIndex = 5
        Me.STOtxtStorageLot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblHoldTime
        '
        Me.STOlblHoldTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblHoldTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblHoldTime.Location = New System.Drawing.Point(361, 24)
        Me.STOlblHoldTime.Name = "STOlblHoldTime"
        Me.STOlblHoldTime.Size = New System.Drawing.Size(80, 23)
        Me.STOlblHoldTime.TabIndex = 7
        Me.STOlblHoldTime.Text = "Hold (Days)"
        Me.STOlblHoldTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPBillingInfo
        '
        Me.TPBillingInfo.Controls.Add(Me.BILpnlPayment)
        Me.TPBillingInfo.Controls.Add(Me.BILpnlMiscCharges)
        Me.TPBillingInfo.Controls.Add(Me.BILpnlNameBase)
        Me.TPBillingInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPBillingInfo.Name = "TPBillingInfo"
        Me.TPBillingInfo.Size = New System.Drawing.Size(734, 438)
        Me.TPBillingInfo.TabIndex = 4
        Me.TPBillingInfo.Text = "Billing Information"
        '
        'BILpnlPayment
        '
        Me.BILpnlPayment.Controls.Add(Me.BILgbxPayment)
        Me.BILpnlPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILpnlPayment.Location = New System.Drawing.Point(0, 268)
        Me.BILpnlPayment.Name = "BILpnlPayment"
        Me.BILpnlPayment.Size = New System.Drawing.Size(734, 170)
        Me.BILpnlPayment.TabIndex = 4
        '
        'BILgbxPayment
        '
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentTax)
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentTaxText)
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentNet)
        Me.BILgbxPayment.Controls.Add(Me.BILlblPaymentNetText)
        Me.BILgbxPayment.Controls.Add(Me.BILbtnPaymentDelete)
        Me.BILgbxPayment.Controls.Add(Me.BILbtnPaymentEdit)
        Me.BILgbxPayment.Controls.Add(Me.BILbtnPaymentAdd)
        Me.BILgbxPayment.Controls.Add(Me.BILpnlPaymentList)
        Me.BILgbxPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BILgbxPayment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILgbxPayment.ForeColor = System.Drawing.Color.Navy
        Me.BILgbxPayment.Location = New System.Drawing.Point(0, 0)
        Me.BILgbxPayment.Name = "BILgbxPayment"
        Me.BILgbxPayment.Size = New System.Drawing.Size(734, 170)
        Me.BILgbxPayment.TabIndex = 5
        Me.BILgbxPayment.TabStop = False
        Me.BILgbxPayment.Text = "Payments"
        '
        'BILlblPaymentTax
        '
        Me.BILlblPaymentTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentTax.ForeColor = System.Drawing.Color.Maroon
        Me.BILlblPaymentTax.Location = New System.Drawing.Point(48, 80)
        Me.BILlblPaymentTax.Name = "BILlblPaymentTax"
        Me.BILlblPaymentTax.Size = New System.Drawing.Size(88, 23)
        Me.BILlblPaymentTax.TabIndex = 51
        '
        'BILlblPaymentTaxText
        '
        Me.BILlblPaymentTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentTaxText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BILlblPaymentTaxText.Location = New System.Drawing.Point(8, 80)
        Me.BILlblPaymentTaxText.Name = "BILlblPaymentTaxText"
        Me.BILlblPaymentTaxText.Size = New System.Drawing.Size(40, 23)
        Me.BILlblPaymentTaxText.TabIndex = 50
        Me.BILlblPaymentTaxText.Text = "Tax:"
        Me.BILlblPaymentTaxText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BILlblPaymentNet
        '
        Me.BILlblPaymentNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BILlblPaymentNet.ForeColor = System.Drawing.Color.DarkGreen
        Me.BILlblPaymentNet.Location = New System.Drawing.Point(48, 56)
        Me.BILlblPaymentNet.Name = "BILlblPaymentNet"
        Me.BILlblPaymentNet.Size = New System.Drawing.Size(88, 23)
        Me.BILlblPaymentNet.TabIndex = 49
        '
        'BILlblPaymentNetText
        '
        Me.BILlblPaymentNetText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
