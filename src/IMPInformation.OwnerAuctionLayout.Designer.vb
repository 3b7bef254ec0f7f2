Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IMPInformation))
        Me.OWNlblSROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblSROCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblSROCity.Location = New System.Drawing.Point(376, 24)
        Me.OWNlblSROCity.Name = "OWNlblSROCity"
        Me.OWNlblSROCity.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblSROCity.TabIndex = 8
        Me.OWNlblSROCity.Text = "City"
        Me.OWNlblSROCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblSROAddress
        '
        Me.OWNlblSROAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblSROAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblSROAddress.Location = New System.Drawing.Point(3, 48)
        Me.OWNlblSROAddress.Name = "OWNlblSROAddress"
        Me.OWNlblSROAddress.Size = New System.Drawing.Size(61, 23)
        Me.OWNlblSROAddress.TabIndex = 7
        Me.OWNlblSROAddress.Text = "Address"
        Me.OWNlblSROAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblSROName
        '
        Me.OWNlblSROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblSROName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblSROName.Location = New System.Drawing.Point(3, 24)
        Me.OWNlblSROName.Name = "OWNlblSROName"
        Me.OWNlblSROName.Size = New System.Drawing.Size(53, 23)
        Me.OWNlblSROName.TabIndex = 6
        Me.OWNlblSROName.Text = "Name"
        Me.OWNlblSROName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNtxtSROCity
        '
        Me.OWNtxtSROCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_CITY", True))
        Me.OWNtxtSROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtSROCity.Location = New System.Drawing.Point(416, 24)
        Me.OWNtxtSROCity.Name = "OWNtxtSROCity"
        Me.OWNtxtSROCity.Size = New System.Drawing.Size(304, 22)
        Me.OWNtxtSROCity.TabIndex = 17
        Me.OWNtxtSROCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtSROAddress
        '
        Me.OWNtxtSROAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_ADDRESS", True))
        Me.OWNtxtSROAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtSROAddress.Location = New System.Drawing.Point(64, 48)
        Me.OWNtxtSROAddress.Name = "OWNtxtSROAddress"
        Me.OWNtxtSROAddress.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtSROAddress.TabIndex = 16
        Me.OWNtxtSROAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtSROPhone
        '
        Me.OWNtxtSROPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_PHONE", True))
        Me.OWNtxtSROPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtSROPhone.Location = New System.Drawing.Point(616, 48)
        Me.OWNtxtSROPhone.Name = "OWNtxtSROPhone"
        Me.OWNtxtSROPhone.Size = New System.Drawing.Size(104, 22)
        Me.OWNtxtSROPhone.TabIndex = 20
        Me.OWNtxtSROPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtSROName
        '
        Me.OWNtxtSROName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.SO_NAME", True))
        Me.OWNtxtSROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtSROName.Location = New System.Drawing.Point(64, 24)
        Me.OWNtxtSROName.Name = "OWNtxtSROName"
        Me.OWNtxtSROName.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtSROName.TabIndex = 15
        Me.OWNtxtSROName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNpnlLO
        '
        Me.OWNpnlLO.Controls.Add(Me.OWNgbxLO)
        Me.OWNpnlLO.Dock = System.Windows.Forms.DockStyle.Top
        Me.OWNpnlLO.Location = New System.Drawing.Point(0, 72)
        Me.OWNpnlLO.Name = "OWNpnlLO"
        Me.OWNpnlLO.Size = New System.Drawing.Size(734, 69)
        Me.OWNpnlLO.TabIndex = 2
        '
        'OWNgbxLO
        '
        Me.OWNgbxLO.Controls.Add(Me.OWNlblLOPhone)
        Me.OWNgbxLO.Controls.Add(Me.OWNlblLOZip)
        Me.OWNgbxLO.Controls.Add(Me.OWNlblLOState)
        Me.OWNgbxLO.Controls.Add(Me.OWNlblLOCity)
        Me.OWNgbxLO.Controls.Add(Me.OWNlblLOAddress)
        Me.OWNgbxLO.Controls.Add(Me.OWNlblLOName)
        Me.OWNgbxLO.Controls.Add(Me.OWNtxtLOPhone)
        Me.OWNgbxLO.Controls.Add(Me.OWNtxtLOZip)
        Me.OWNgbxLO.Controls.Add(Me.OWNtxtLOState)
        Me.OWNgbxLO.Controls.Add(Me.OWNtxtLOCity)
        Me.OWNgbxLO.Controls.Add(Me.OWNtxtLOAddress)
        Me.OWNgbxLO.Controls.Add(Me.OWNtxtLOName)
        Me.OWNgbxLO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNgbxLO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OWNgbxLO.ForeColor = System.Drawing.Color.Navy
        Me.OWNgbxLO.Location = New System.Drawing.Point(0, 0)
        Me.OWNgbxLO.Name = "OWNgbxLO"
        Me.OWNgbxLO.Size = New System.Drawing.Size(734, 69)
        Me.OWNgbxLO.TabIndex = 1
        Me.OWNgbxLO.TabStop = False
        Me.OWNgbxLO.Text = "Legal Owner"
        '
        'OWNlblLOPhone
        '
        Me.OWNlblLOPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblLOPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblLOPhone.Location = New System.Drawing.Point(568, 40)
        Me.OWNlblLOPhone.Name = "OWNlblLOPhone"
        Me.OWNlblLOPhone.Size = New System.Drawing.Size(48, 23)
        Me.OWNlblLOPhone.TabIndex = 11
        Me.OWNlblLOPhone.Text = "Phone"
        Me.OWNlblLOPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblLOZip
        '
        Me.OWNlblLOZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblLOZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblLOZip.Location = New System.Drawing.Point(448, 40)
        Me.OWNlblLOZip.Name = "OWNlblLOZip"
        Me.OWNlblLOZip.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblLOZip.TabIndex = 10
        Me.OWNlblLOZip.Text = "Zip"
        Me.OWNlblLOZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OWNlblLOState
        '
        Me.OWNlblLOState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblLOState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblLOState.Location = New System.Drawing.Point(376, 40)
        Me.OWNlblLOState.Name = "OWNlblLOState"
        Me.OWNlblLOState.Size = New System.Drawing.Size(40, 23)
        Me.OWNlblLOState.TabIndex = 9
        Me.OWNlblLOState.Text = "State"
        Me.OWNlblLOState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblLOCity
        '
        Me.OWNlblLOCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblLOCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblLOCity.Location = New System.Drawing.Point(376, 16)
        Me.OWNlblLOCity.Name = "OWNlblLOCity"
        Me.OWNlblLOCity.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblLOCity.TabIndex = 8
        Me.OWNlblLOCity.Text = "City"
        Me.OWNlblLOCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblLOAddress
        '
        Me.OWNlblLOAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblLOAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblLOAddress.Location = New System.Drawing.Point(3, 40)
        Me.OWNlblLOAddress.Name = "OWNlblLOAddress"
        Me.OWNlblLOAddress.Size = New System.Drawing.Size(61, 23)
        Me.OWNlblLOAddress.TabIndex = 7
        Me.OWNlblLOAddress.Text = "Address"
        Me.OWNlblLOAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblLOName
        '
        Me.OWNlblLOName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblLOName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblLOName.Location = New System.Drawing.Point(3, 16)
        Me.OWNlblLOName.Name = "OWNlblLOName"
        Me.OWNlblLOName.Size = New System.Drawing.Size(53, 23)
        Me.OWNlblLOName.TabIndex = 6
        Me.OWNlblLOName.Text = "Name"
        Me.OWNlblLOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNtxtLOPhone
        '
        Me.OWNtxtLOPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_PHONE", True))
        Me.OWNtxtLOPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtLOPhone.Location = New System.Drawing.Point(616, 40)
        Me.OWNtxtLOPhone.Name = "OWNtxtLOPhone"
        Me.OWNtxtLOPhone.Size = New System.Drawing.Size(104, 22)
        Me.OWNtxtLOPhone.TabIndex = 14
        Me.OWNtxtLOPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtLOZip
        '
        Me.OWNtxtLOZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_ZIP", True))
        Me.OWNtxtLOZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtLOZip.Location = New System.Drawing.Point(480, 40)
        Me.OWNtxtLOZip.Name = "OWNtxtLOZip"
        Me.OWNtxtLOZip.Size = New System.Drawing.Size(80, 22)
        Me.OWNtxtLOZip.TabIndex = 13
        Me.OWNtxtLOZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtLOState
        '
        Me.OWNtxtLOState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_STATE", True))
        Me.OWNtxtLOState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtLOState.Location = New System.Drawing.Point(416, 40)
        Me.OWNtxtLOState.Name = "OWNtxtLOState"
        Me.OWNtxtLOState.Size = New System.Drawing.Size(32, 22)
        Me.OWNtxtLOState.TabIndex = 12
        Me.OWNtxtLOState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtLOCity
        '
        Me.OWNtxtLOCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_CITY", True))
        Me.OWNtxtLOCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtLOCity.Location = New System.Drawing.Point(416, 16)
        Me.OWNtxtLOCity.Name = "OWNtxtLOCity"
        Me.OWNtxtLOCity.Size = New System.Drawing.Size(304, 22)
        Me.OWNtxtLOCity.TabIndex = 11
        Me.OWNtxtLOCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtLOAddress
        '
        Me.OWNtxtLOAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_ADDRESS", True))
        Me.OWNtxtLOAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtLOAddress.Location = New System.Drawing.Point(64, 40)
        Me.OWNtxtLOAddress.Name = "OWNtxtLOAddress"
        Me.OWNtxtLOAddress.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtLOAddress.TabIndex = 10
        Me.OWNtxtLOAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtLOName
        '
        Me.OWNtxtLOName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.LO_NAME", True))
        Me.OWNtxtLOName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtLOName.Location = New System.Drawing.Point(64, 16)
        Me.OWNtxtLOName.Name = "OWNtxtLOName"
        Me.OWNtxtLOName.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtLOName.TabIndex = 9
        Me.OWNtxtLOName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNpnlRO
        '
        Me.OWNpnlRO.Controls.Add(Me.OWNgbxRO)
        Me.OWNpnlRO.Dock = System.Windows.Forms.DockStyle.Top
        Me.OWNpnlRO.Location = New System.Drawing.Point(0, 0)
        Me.OWNpnlRO.Name = "OWNpnlRO"
        Me.OWNpnlRO.Size = New System.Drawing.Size(734, 72)
        Me.OWNpnlRO.TabIndex = 0
        '
        'OWNgbxRO
        '
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROPhone)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROZip)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROState)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROCity)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROAddress)
        Me.OWNgbxRO.Controls.Add(Me.OWNlblROName)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROPhone)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROZip)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROState)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROCity)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROAddress)
        Me.OWNgbxRO.Controls.Add(Me.OWNtxtROName)
        Me.OWNgbxRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OWNgbxRO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OWNgbxRO.ForeColor = System.Drawing.Color.Navy
        Me.OWNgbxRO.Location = New System.Drawing.Point(0, 0)
        Me.OWNgbxRO.Name = "OWNgbxRO"
        Me.OWNgbxRO.Size = New System.Drawing.Size(734, 72)
        Me.OWNgbxRO.TabIndex = 0
        Me.OWNgbxRO.TabStop = False
        Me.OWNgbxRO.Text = "Registered Owner"
        '
        'OWNlblROPhone
        '
        Me.OWNlblROPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROPhone.Location = New System.Drawing.Point(568, 40)
        Me.OWNlblROPhone.Name = "OWNlblROPhone"
        Me.OWNlblROPhone.Size = New System.Drawing.Size(48, 23)
        Me.OWNlblROPhone.TabIndex = 11
        Me.OWNlblROPhone.Text = "Phone"
        Me.OWNlblROPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROZip
        '
        Me.OWNlblROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROZip.Location = New System.Drawing.Point(448, 40)
        Me.OWNlblROZip.Name = "OWNlblROZip"
        Me.OWNlblROZip.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblROZip.TabIndex = 10
        Me.OWNlblROZip.Text = "Zip"
        Me.OWNlblROZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OWNlblROState
        '
        Me.OWNlblROState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROState.Location = New System.Drawing.Point(376, 40)
        Me.OWNlblROState.Name = "OWNlblROState"
        Me.OWNlblROState.Size = New System.Drawing.Size(40, 23)
        Me.OWNlblROState.TabIndex = 9
        Me.OWNlblROState.Text = "State"
        Me.OWNlblROState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROCity
        '
        Me.OWNlblROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROCity.Location = New System.Drawing.Point(376, 16)
        Me.OWNlblROCity.Name = "OWNlblROCity"
        Me.OWNlblROCity.Size = New System.Drawing.Size(32, 23)
        Me.OWNlblROCity.TabIndex = 8
        Me.OWNlblROCity.Text = "City"
        Me.OWNlblROCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROAddress
        '
        Me.OWNlblROAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROAddress.Location = New System.Drawing.Point(3, 40)
        Me.OWNlblROAddress.Name = "OWNlblROAddress"
        Me.OWNlblROAddress.Size = New System.Drawing.Size(61, 23)
        Me.OWNlblROAddress.TabIndex = 7
        Me.OWNlblROAddress.Text = "Address"
        Me.OWNlblROAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNlblROName
        '
        Me.OWNlblROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNlblROName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OWNlblROName.Location = New System.Drawing.Point(3, 16)
        Me.OWNlblROName.Name = "OWNlblROName"
        Me.OWNlblROName.Size = New System.Drawing.Size(53, 23)
        Me.OWNlblROName.TabIndex = 6
        Me.OWNlblROName.Text = "Name"
        Me.OWNlblROName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OWNtxtROPhone
        '
        Me.OWNtxtROPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_PHONE", True))
        Me.OWNtxtROPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROPhone.Location = New System.Drawing.Point(616, 40)
        Me.OWNtxtROPhone.Name = "OWNtxtROPhone"
        Me.OWNtxtROPhone.Size = New System.Drawing.Size(104, 22)
        Me.OWNtxtROPhone.TabIndex = 8
        Me.OWNtxtROPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROZip
        '
        Me.OWNtxtROZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_ZIP", True))
        Me.OWNtxtROZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROZip.Location = New System.Drawing.Point(480, 40)
        Me.OWNtxtROZip.Name = "OWNtxtROZip"
        Me.OWNtxtROZip.Size = New System.Drawing.Size(80, 22)
        Me.OWNtxtROZip.TabIndex = 7
        Me.OWNtxtROZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROState
        '
        Me.OWNtxtROState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_STATE", True))
        Me.OWNtxtROState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROState.Location = New System.Drawing.Point(416, 40)
        Me.OWNtxtROState.Name = "OWNtxtROState"
        Me.OWNtxtROState.Size = New System.Drawing.Size(32, 22)
        Me.OWNtxtROState.TabIndex = 6
        Me.OWNtxtROState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROCity
        '
        Me.OWNtxtROCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_CITY", True))
        Me.OWNtxtROCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROCity.Location = New System.Drawing.Point(416, 16)
        Me.OWNtxtROCity.Name = "OWNtxtROCity"
        Me.OWNtxtROCity.Size = New System.Drawing.Size(304, 22)
        Me.OWNtxtROCity.TabIndex = 5
        Me.OWNtxtROCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROAddress
        '
        Me.OWNtxtROAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_ADDRESS", True))
        Me.OWNtxtROAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROAddress.Location = New System.Drawing.Point(64, 40)
        Me.OWNtxtROAddress.Name = "OWNtxtROAddress"
        Me.OWNtxtROAddress.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtROAddress.TabIndex = 4
        Me.OWNtxtROAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OWNtxtROName
        '
        Me.OWNtxtROName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.RO_NAME", True))
        Me.OWNtxtROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OWNtxtROName.Location = New System.Drawing.Point(64, 16)
        Me.OWNtxtROName.Name = "OWNtxtROName"
        Me.OWNtxtROName.Size = New System.Drawing.Size(288, 22)
        Me.OWNtxtROName.TabIndex = 3
        Me.OWNtxtROName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TPStorageInfo
        '
        Me.TPStorageInfo.Controls.Add(Me.STOpnlAuctionInfo)
        Me.TPStorageInfo.Controls.Add(Me.STOpnlReleaseInfo)
        Me.TPStorageInfo.Controls.Add(Me.STOpnlStorageInfo)
        Me.TPStorageInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPStorageInfo.Name = "TPStorageInfo"
        Me.TPStorageInfo.Size = New System.Drawing.Size(734, 438)
        Me.TPStorageInfo.TabIndex = 3
        Me.TPStorageInfo.Text = "Storage Information"
        '
        'STOpnlAuctionInfo
        '
        Me.STOpnlAuctionInfo.Controls.Add(Me.STOpnlBuyer)
        Me.STOpnlAuctionInfo.Controls.Add(Me.STOpnlAuctionDate)
        Me.STOpnlAuctionInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOpnlAuctionInfo.Location = New System.Drawing.Point(366, 56)
        Me.STOpnlAuctionInfo.Name = "STOpnlAuctionInfo"
        Me.STOpnlAuctionInfo.Size = New System.Drawing.Size(368, 382)
        Me.STOpnlAuctionInfo.TabIndex = 4
        '
        'STOpnlBuyer
        '
        Me.STOpnlBuyer.Controls.Add(Me.STOgbxBuyer)
        Me.STOpnlBuyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOpnlBuyer.Location = New System.Drawing.Point(0, 144)
        Me.STOpnlBuyer.Name = "STOpnlBuyer"
        Me.STOpnlBuyer.Size = New System.Drawing.Size(368, 238)
        Me.STOpnlBuyer.TabIndex = 2
        '
        'STOgbxBuyer
        '
        Me.STOgbxBuyer.Controls.Add(Me.STOcboAuctionWriteOff)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblSaleAmount)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionWriteOff)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionWriteOff)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionSaleID)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionSaleID)
        Me.STOgbxBuyer.Controls.Add(Me.STOdtpSaleDate)
        Me.STOgbxBuyer.Controls.Add(Me.STOcboCustomerName)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionQTY)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionQTY)
        Me.STOgbxBuyer.Controls.Add(Me.STObtnAuctionPrint)
        Me.STOgbxBuyer.Controls.Add(Me.STOcboAuctionPrint)
        Me.STOgbxBuyer.Controls.Add(Me.STOchkAuctionWriteOff)
        Me.STOgbxBuyer.Controls.Add(Me.STObtnAuctionPayment)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionDL)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionZip)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionState)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionCity)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionAddress)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionDL)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionZip)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionState)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionCity)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionAddress)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionPhone)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblAuctionName)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionPhone)
        Me.STOgbxBuyer.Controls.Add(Me.STOtxtAuctionName)
        Me.STOgbxBuyer.Controls.Add(Me.STOlblCustomerName)
        Me.STOgbxBuyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOgbxBuyer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STOgbxBuyer.ForeColor = System.Drawing.Color.Navy
        Me.STOgbxBuyer.Location = New System.Drawing.Point(0, 0)
        Me.STOgbxBuyer.Name = "STOgbxBuyer"
        Me.STOgbxBuyer.Size = New System.Drawing.Size(368, 238)
        Me.STOgbxBuyer.TabIndex = 4
        Me.STOgbxBuyer.TabStop = False
        Me.STOgbxBuyer.Text = "Buyer Information"
        '
        'STOcboAuctionWriteOff
        '
        Me.STOcboAuctionWriteOff.DataSource = Me.DS_tbl_REPORT_CODES4
        Me.STOcboAuctionWriteOff.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.STOcboAuctionWriteOff.Enabled = False
        Me.STOcboAuctionWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOcboAuctionWriteOff.Location = New System.Drawing.Point(64, 200)
        Me.STOcboAuctionWriteOff.Name = "STOcboAuctionWriteOff"
        Me.STOcboAuctionWriteOff.Size = New System.Drawing.Size(88, 24)
        Me.STOcboAuctionWriteOff.TabIndex = 220
        '
        'DS_tbl_REPORT_CODES4
        '
        Me.DS_tbl_REPORT_CODES4.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES4.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES4.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'STOlblSaleAmount
        '
        Me.STOlblSaleAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblSaleAmount.ForeColor = System.Drawing.Color.DarkGreen
        Me.STOlblSaleAmount.Location = New System.Drawing.Point(96, 152)
        Me.STOlblSaleAmount.Name = "STOlblSaleAmount"
        Me.STOlblSaleAmount.Size = New System.Drawing.Size(104, 24)
        Me.STOlblSaleAmount.TabIndex = 221
        Me.STOlblSaleAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOtxtAuctionWriteOff
        '
        Me.STOtxtAuctionWriteOff.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE.LIEN_SALE_REASON", True))
        Me.STOtxtAuctionWriteOff.Enabled = False
        Me.STOtxtAuctionWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionWriteOff.Location = New System.Drawing.Point(152, 200)
        Me.STOtxtAuctionWriteOff.Name = "STOtxtAuctionWriteOff"
        Me.STOtxtAuctionWriteOff.Size = New System.Drawing.Size(208, 22)
        Me.STOtxtAuctionWriteOff.TabIndex = 224
        Me.STOtxtAuctionWriteOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_LIEN_SALE1
        '
        Me.DS_tbl_LIEN_SALE1.DataSetName = "DS_tbl_LIEN_SALE"
        Me.DS_tbl_LIEN_SALE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_LIEN_SALE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'STOlblAuctionWriteOff
        '
        Me.STOlblAuctionWriteOff.Enabled = False
        Me.STOlblAuctionWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionWriteOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionWriteOff.Location = New System.Drawing.Point(8, 200)
        Me.STOlblAuctionWriteOff.Name = "STOlblAuctionWriteOff"
        Me.STOlblAuctionWriteOff.Size = New System.Drawing.Size(56, 23)
        Me.STOlblAuctionWriteOff.TabIndex = 219
        Me.STOlblAuctionWriteOff.Text = "Reason"
        Me.STOlblAuctionWriteOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblAuctionSaleID
        '
        Me.STOlblAuctionSaleID.Enabled = False
        Me.STOlblAuctionSaleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionSaleID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionSaleID.Location = New System.Drawing.Point(232, 48)
        Me.STOlblAuctionSaleID.Name = "STOlblAuctionSaleID"
        Me.STOlblAuctionSaleID.Size = New System.Drawing.Size(56, 23)
        Me.STOlblAuctionSaleID.TabIndex = 218
        Me.STOlblAuctionSaleID.Text = "Sale ID"
        Me.STOlblAuctionSaleID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOtxtAuctionSaleID
        '
        Me.STOtxtAuctionSaleID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE.LIEN_SALE_ID", True))
        Me.STOtxtAuctionSaleID.Enabled = False
        Me.STOtxtAuctionSaleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionSaleID.Location = New System.Drawing.Point(288, 48)
        Me.STOtxtAuctionSaleID.Name = "STOtxtAuctionSaleID"
        Me.STOtxtAuctionSaleID.Size = New System.Drawing.Size(72, 22)
        Me.STOtxtAuctionSaleID.TabIndex = 217
        Me.STOtxtAuctionSaleID.TabStop = False
        Me.STOtxtAuctionSaleID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOdtpSaleDate
        '
        Me.STOdtpSaleDate.CustomFormat = "MM/dd/yyyy"
        Me.STOdtpSaleDate.Enabled = False
        Me.STOdtpSaleDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOdtpSaleDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.STOdtpSaleDate.Location = New System.Drawing.Point(264, 24)
        Me.STOdtpSaleDate.Name = "STOdtpSaleDate"
        Me.STOdtpSaleDate.Size = New System.Drawing.Size(96, 22)
        Me.STOdtpSaleDate.TabIndex = 32
        '
        'STOcboCustomerName
        '
        Me.STOcboCustomerName.DataSource = Me.DS_IMP_Billing_Data2
        Me.STOcboCustomerName.DisplayMember = "tbl_BILLING.BILLING_NAME"
        Me.STOcboCustomerName.Enabled = False
        Me.STOcboCustomerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOcboCustomerName.Location = New System.Drawing.Point(78, 24)
        Me.STOcboCustomerName.Name = "STOcboCustomerName"
        Me.STOcboCustomerName.Size = New System.Drawing.Size(186, 24)
        Me.STOcboCustomerName.TabIndex = 31
        '
        'DS_IMP_Billing_Data2
        '
        Me.DS_IMP_Billing_Data2.DataSetName = "DS_IMP_Billing_Data"
        Me.DS_IMP_Billing_Data2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IMP_Billing_Data2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'STOlblAuctionQTY
        '
        Me.STOlblAuctionQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionQTY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionQTY.Location = New System.Drawing.Point(256, 176)
        Me.STOlblAuctionQTY.Name = "STOlblAuctionQTY"
        Me.STOlblAuctionQTY.Size = New System.Drawing.Size(40, 23)
        Me.STOlblAuctionQTY.TabIndex = 208
        Me.STOlblAuctionQTY.Text = "QTY"
        Me.STOlblAuctionQTY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOtxtAuctionQTY
        '
        Me.STOtxtAuctionQTY.Enabled = False
        Me.STOtxtAuctionQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionQTY.Location = New System.Drawing.Point(296, 176)
        Me.STOtxtAuctionQTY.Name = "STOtxtAuctionQTY"
        Me.STOtxtAuctionQTY.Size = New System.Drawing.Size(32, 22)
        Me.STOtxtAuctionQTY.TabIndex = 42
        Me.STOtxtAuctionQTY.Text = "2"
        Me.STOtxtAuctionQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STObtnAuctionPrint
        '
        Me.STObtnAuctionPrint.Enabled = False
        Me.STObtnAuctionPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnAuctionPrint.ForeColor = System.Drawing.Color.Navy
        Me.STObtnAuctionPrint.Image = CType(resources.GetObject("STObtnAuctionPrint.Image"), System.Drawing.Image)
        Me.STObtnAuctionPrint.Location = New System.Drawing.Point(328, 175)
        Me.STObtnAuctionPrint.Name = "STObtnAuctionPrint"
        Me.STObtnAuctionPrint.Size = New System.Drawing.Size(32, 24)
        Me.STObtnAuctionPrint.TabIndex = 43
        '
        'STOcboAuctionPrint
        '
        Me.STOcboAuctionPrint.Enabled = False
        Me.STOcboAuctionPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOcboAuctionPrint.Items.AddRange(New Object() {"Print Auction Sales Receipt"})
        Me.STOcboAuctionPrint.Location = New System.Drawing.Point(200, 152)
        Me.STOcboAuctionPrint.Name = "STOcboAuctionPrint"
        Me.STOcboAuctionPrint.Size = New System.Drawing.Size(160, 21)
        Me.STOcboAuctionPrint.TabIndex = 41
        Me.STOcboAuctionPrint.Text = "Print Auction Sales Receipt"
        '
        'STOchkAuctionWriteOff
        '
        Me.STOchkAuctionWriteOff.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE.LIEN_SALE_WRITEOFF", True))
        Me.STOchkAuctionWriteOff.Enabled = False
        Me.STOchkAuctionWriteOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOchkAuctionWriteOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOchkAuctionWriteOff.Location = New System.Drawing.Point(8, 176)
        Me.STOchkAuctionWriteOff.Name = "STOchkAuctionWriteOff"
        Me.STOchkAuctionWriteOff.Size = New System.Drawing.Size(200, 24)
        Me.STOchkAuctionWriteOff.TabIndex = 40
        Me.STOchkAuctionWriteOff.Text = "Write-Off Remaining Balance"
        '
        'STObtnAuctionPayment
        '
        Me.STObtnAuctionPayment.Enabled = False
        Me.STObtnAuctionPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnAuctionPayment.ForeColor = System.Drawing.Color.Navy
        Me.STObtnAuctionPayment.Location = New System.Drawing.Point(8, 152)
        Me.STObtnAuctionPayment.Name = "STObtnAuctionPayment"
        Me.STObtnAuctionPayment.Size = New System.Drawing.Size(88, 23)
        Me.STObtnAuctionPayment.TabIndex = 39
        Me.STObtnAuctionPayment.Text = "Sale Amount"
        '
        'STOtxtAuctionDL
        '
        Me.STOtxtAuctionDL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_DRIVER_LICENSE", True))
        Me.STOtxtAuctionDL.Enabled = False
        Me.STOtxtAuctionDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionDL.Location = New System.Drawing.Point(20, 20)
        Me.STOtxtAuctionDL.Name = "STOtxtAuctionDL"
        Me.STOtxtAuctionDL.Size = New System.Drawing.Size(0, 22)
        Me.STOtxtAuctionDL.TabIndex = 37
        Me.STOtxtAuctionDL.TabStop = False
        Me.STOtxtAuctionDL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtAuctionZip
        '
        Me.STOtxtAuctionZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_NAME_ZIP", True))
        Me.STOtxtAuctionZip.Enabled = False
        Me.STOtxtAuctionZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionZip.Location = New System.Drawing.Point(112, 120)
        Me.STOtxtAuctionZip.Name = "STOtxtAuctionZip"
        Me.STOtxtAuctionZip.Size = New System.Drawing.Size(88, 22)
        Me.STOtxtAuctionZip.TabIndex = 37
        Me.STOtxtAuctionZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtAuctionState
        '
        Me.STOtxtAuctionState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_NAME_STATE", True))
        Me.STOtxtAuctionState.Enabled = False
        Me.STOtxtAuctionState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionState.Location = New System.Drawing.Point(48, 120)
        Me.STOtxtAuctionState.Name = "STOtxtAuctionState"
        Me.STOtxtAuctionState.Size = New System.Drawing.Size(32, 22)
        Me.STOtxtAuctionState.TabIndex = 36
        Me.STOtxtAuctionState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtAuctionCity
        '
        Me.STOtxtAuctionCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_NAME_CITY", True))
        Me.STOtxtAuctionCity.Enabled = False
        Me.STOtxtAuctionCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionCity.Location = New System.Drawing.Point(48, 96)
        Me.STOtxtAuctionCity.Name = "STOtxtAuctionCity"
        Me.STOtxtAuctionCity.Size = New System.Drawing.Size(312, 22)
        Me.STOtxtAuctionCity.TabIndex = 35
        Me.STOtxtAuctionCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtAuctionAddress
        '
        Me.STOtxtAuctionAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_NAME_STREET", True))
        Me.STOtxtAuctionAddress.Enabled = False
        Me.STOtxtAuctionAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionAddress.Location = New System.Drawing.Point(78, 72)
        Me.STOtxtAuctionAddress.Name = "STOtxtAuctionAddress"
        Me.STOtxtAuctionAddress.Size = New System.Drawing.Size(282, 22)
        Me.STOtxtAuctionAddress.TabIndex = 34
        Me.STOtxtAuctionAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblAuctionDL
        '
        Me.STOlblAuctionDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionDL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionDL.Location = New System.Drawing.Point(20, 20)
        Me.STOlblAuctionDL.Name = "STOlblAuctionDL"
        Me.STOlblAuctionDL.Size = New System.Drawing.Size(0, 0)
        Me.STOlblAuctionDL.TabIndex = 15
        Me.STOlblAuctionDL.Text = "Driver's Licence #"
        Me.STOlblAuctionDL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblAuctionZip
        '
        Me.STOlblAuctionZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionZip.Location = New System.Drawing.Point(80, 120)
        Me.STOlblAuctionZip.Name = "STOlblAuctionZip"
        Me.STOlblAuctionZip.Size = New System.Drawing.Size(32, 23)
        Me.STOlblAuctionZip.TabIndex = 14
        Me.STOlblAuctionZip.Text = "Zip"
        Me.STOlblAuctionZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOlblAuctionState
        '
        Me.STOlblAuctionState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionState.Location = New System.Drawing.Point(8, 120)
        Me.STOlblAuctionState.Name = "STOlblAuctionState"
        Me.STOlblAuctionState.Size = New System.Drawing.Size(40, 23)
        Me.STOlblAuctionState.TabIndex = 13
        Me.STOlblAuctionState.Text = "State"
        Me.STOlblAuctionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblAuctionCity
        '
        Me.STOlblAuctionCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionCity.Location = New System.Drawing.Point(8, 96)
        Me.STOlblAuctionCity.Name = "STOlblAuctionCity"
        Me.STOlblAuctionCity.Size = New System.Drawing.Size(32, 23)
        Me.STOlblAuctionCity.TabIndex = 12
        Me.STOlblAuctionCity.Text = "City"
        Me.STOlblAuctionCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblAuctionAddress
        '
        Me.STOlblAuctionAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionAddress.Location = New System.Drawing.Point(8, 72)
        Me.STOlblAuctionAddress.Name = "STOlblAuctionAddress"
        Me.STOlblAuctionAddress.Size = New System.Drawing.Size(64, 23)
        Me.STOlblAuctionAddress.TabIndex = 11
        Me.STOlblAuctionAddress.Text = "Address"
        Me.STOlblAuctionAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblAuctionPhone
        '
        Me.STOlblAuctionPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionPhone.Location = New System.Drawing.Point(200, 120)
        Me.STOlblAuctionPhone.Name = "STOlblAuctionPhone"
        Me.STOlblAuctionPhone.Size = New System.Drawing.Size(48, 23)
        Me.STOlblAuctionPhone.TabIndex = 10
        Me.STOlblAuctionPhone.Text = "Phone"
        Me.STOlblAuctionPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STOlblAuctionName
        '
        Me.STOlblAuctionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionName.Location = New System.Drawing.Point(8, 48)
        Me.STOlblAuctionName.Name = "STOlblAuctionName"
        Me.STOlblAuctionName.Size = New System.Drawing.Size(48, 23)
        Me.STOlblAuctionName.TabIndex = 9
        Me.STOlblAuctionName.Text = "Name"
        Me.STOlblAuctionName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOtxtAuctionPhone
        '
        Me.STOtxtAuctionPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_NAME_PHONE", True))
        Me.STOtxtAuctionPhone.Enabled = False
        Me.STOtxtAuctionPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionPhone.Location = New System.Drawing.Point(248, 120)
        Me.STOtxtAuctionPhone.Name = "STOtxtAuctionPhone"
        Me.STOtxtAuctionPhone.Size = New System.Drawing.Size(112, 22)
        Me.STOtxtAuctionPhone.TabIndex = 38
        Me.STOtxtAuctionPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOtxtAuctionName
        '
        Me.STOtxtAuctionName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_NAME", True))
        Me.STOtxtAuctionName.Enabled = False
        Me.STOtxtAuctionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionName.Location = New System.Drawing.Point(78, 48)
        Me.STOtxtAuctionName.Name = "STOtxtAuctionName"
        Me.STOtxtAuctionName.Size = New System.Drawing.Size(154, 22)
        Me.STOtxtAuctionName.TabIndex = 33
        Me.STOtxtAuctionName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblCustomerName
        '
        Me.STOlblCustomerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblCustomerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblCustomerName.Location = New System.Drawing.Point(8, 24)
        Me.STOlblCustomerName.Name = "STOlblCustomerName"
        Me.STOlblCustomerName.Size = New System.Drawing.Size(72, 23)
        Me.STOlblCustomerName.TabIndex = 210
        Me.STOlblCustomerName.Text = "Customer"
        Me.STOlblCustomerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOpnlAuctionDate
        '
        Me.STOpnlAuctionDate.Controls.Add(Me.STOgbxAuction)
        Me.STOpnlAuctionDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.STOpnlAuctionDate.Location = New System.Drawing.Point(0, 0)
        Me.STOpnlAuctionDate.Name = "STOpnlAuctionDate"
        Me.STOpnlAuctionDate.Size = New System.Drawing.Size(368, 144)
        Me.STOpnlAuctionDate.TabIndex = 0
        '
        'STOgbxAuction
        '
        Me.STOgbxAuction.Controls.Add(Me.STObtnGetAuctionData)
        Me.STOgbxAuction.Controls.Add(Me.STOlblAutoSetAuction)
        Me.STOgbxAuction.Controls.Add(Me.STOtxtAuctionID)
        Me.STOgbxAuction.Controls.Add(Me.STOlblAuctionID)
        Me.STOgbxAuction.Controls.Add(Me.STOlblAuctionAdDate)
        Me.STOgbxAuction.Controls.Add(Me.STOlblAuctionDate)
        Me.STOgbxAuction.Controls.Add(Me.STObtnSaveAuctionAd)
        Me.STOgbxAuction.Controls.Add(Me.STOlblAuctionAd)
        Me.STOgbxAuction.Controls.Add(Me.STOdtpAuctionAd)
        Me.STOgbxAuction.Controls.Add(Me.STObtnSaveAuctionAdClear)
        Me.STOgbxAuction.Controls.Add(Me.STObtnSaveAuctionDate)
        Me.STOgbxAuction.Controls.Add(Me.STOlblAuctionScheduled)
        Me.STOgbxAuction.Controls.Add(Me.STOdtpAuctionDate)
        Me.STOgbxAuction.Controls.Add(Me.STObtnSaveAuctionClear)
        Me.STOgbxAuction.Controls.Add(Me.STObtnAutoSetAuction)
        Me.STOgbxAuction.Controls.Add(Me.STOcboAutoSetAuction)
        Me.STOgbxAuction.Controls.Add(Me.STOchkPostToTowWeb)
        Me.STOgbxAuction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STOgbxAuction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.STOgbxAuction.ForeColor = System.Drawing.Color.Navy
        Me.STOgbxAuction.Location = New System.Drawing.Point(0, 0)
        Me.STOgbxAuction.Name = "STOgbxAuction"
        Me.STOgbxAuction.Size = New System.Drawing.Size(368, 144)
        Me.STOgbxAuction.TabIndex = 3
        Me.STOgbxAuction.TabStop = False
        Me.STOgbxAuction.Text = "Auction Date"
        '
        'STObtnGetAuctionData
        '
        Me.STObtnGetAuctionData.Enabled = False
        Me.STObtnGetAuctionData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnGetAuctionData.ForeColor = System.Drawing.Color.Navy
        Me.STObtnGetAuctionData.Location = New System.Drawing.Point(112, 109)
        Me.STObtnGetAuctionData.Name = "STObtnGetAuctionData"
        Me.STObtnGetAuctionData.Size = New System.Drawing.Size(96, 24)
        Me.STObtnGetAuctionData.TabIndex = 32
        Me.STObtnGetAuctionData.Text = "Get Cloud Bid"
        '
        'STOlblAutoSetAuction
        '
        Me.STOlblAutoSetAuction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAutoSetAuction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAutoSetAuction.Location = New System.Drawing.Point(8, 24)
        Me.STOlblAutoSetAuction.Name = "STOlblAutoSetAuction"
        Me.STOlblAutoSetAuction.Size = New System.Drawing.Size(184, 23)
        Me.STOlblAutoSetAuction.TabIndex = 141
        Me.STOlblAutoSetAuction.Text = "Auto-Set Date (Optional)"
        Me.STOlblAutoSetAuction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOtxtAuctionID
        '
        Me.STOtxtAuctionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOtxtAuctionID.Location = New System.Drawing.Point(248, 112)
        Me.STOtxtAuctionID.Name = "STOtxtAuctionID"
        Me.STOtxtAuctionID.ReadOnly = True
        Me.STOtxtAuctionID.Size = New System.Drawing.Size(112, 22)
        Me.STOtxtAuctionID.TabIndex = 33
        Me.STOtxtAuctionID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.STOtxtAuctionID.Visible = False
        '
        'STOlblAuctionID
        '
        Me.STOlblAuctionID.Enabled = False
        Me.STOlblAuctionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionID.Location = New System.Drawing.Point(207, 106)
        Me.STOlblAuctionID.Name = "STOlblAuctionID"
        Me.STOlblAuctionID.Size = New System.Drawing.Size(40, 32)
        Me.STOlblAuctionID.TabIndex = 140
        Me.STOlblAuctionID.Text = "ID #"
        Me.STOlblAuctionID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.STOlblAuctionID.Visible = False
        '
        'STOlblAuctionAdDate
        '
        Me.STOlblAuctionAdDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_ADVERTISED", True))
        Me.STOlblAuctionAdDate.Location = New System.Drawing.Point(20, 20)
        Me.STOlblAuctionAdDate.Name = "STOlblAuctionAdDate"
        Me.STOlblAuctionAdDate.Size = New System.Drawing.Size(0, 0)
        Me.STOlblAuctionAdDate.TabIndex = 14
        '
        'STOlblAuctionDate
        '
        Me.STOlblAuctionDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.AUCTION_DATE", True))
        Me.STOlblAuctionDate.Location = New System.Drawing.Point(20, 20)
        Me.STOlblAuctionDate.Name = "STOlblAuctionDate"
        Me.STOlblAuctionDate.Size = New System.Drawing.Size(0, 0)
        Me.STOlblAuctionDate.TabIndex = 13
        '
        'STObtnSaveAuctionAd
        '
        Me.STObtnSaveAuctionAd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STObtnSaveAuctionAd.ForeColor = System.Drawing.Color.Navy
        Me.STObtnSaveAuctionAd.Location = New System.Drawing.Point(216, 56)
        Me.STObtnSaveAuctionAd.Name = "STObtnSaveAuctionAd"
        Me.STObtnSaveAuctionAd.Size = New System.Drawing.Size(72, 23)
        Me.STObtnSaveAuctionAd.TabIndex = 26
        Me.STObtnSaveAuctionAd.Text = "Save Date"
        '
        'STOlblAuctionAd
        '
        Me.STOlblAuctionAd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblAuctionAd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblAuctionAd.Location = New System.Drawing.Point(8, 56)
        Me.STOlblAuctionAd.Name = "STOlblAuctionAd"
        Me.STOlblAuctionAd.Size = New System.Drawing.Size(112, 23)
        Me.STOlblAuctionAd.TabIndex = 12
        Me.STOlblAuctionAd.Text = "Advertised Date"
        Me.STOlblAuctionAd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOdtpAuctionAd
        '
        Me.STOdtpAuctionAd.CustomFormat = "MM/dd/yyyy"
        Me.STOdtpAuctionAd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
