Partial Class VINDecoder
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents lblMake As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblValidVIN As System.Windows.Forms.Label
    Friend WithEvents lblModelInfo As System.Windows.Forms.Label
    Friend WithEvents lblMakeInfo As System.Windows.Forms.Label
    Friend WithEvents lblYearInfo As System.Windows.Forms.Label
    Friend WithEvents lblEnterVIN As System.Windows.Forms.Label
    Friend WithEvents txtVIN As System.Windows.Forms.TextBox
    Friend WithEvents btnDecode As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblBodyInfo As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents lblVINData As System.Windows.Forms.Label
    Friend WithEvents lblMakeData As System.Windows.Forms.Label
    Friend WithEvents lblModelData As System.Windows.Forms.Label
    Friend WithEvents lblYearData As System.Windows.Forms.Label
    Friend WithEvents lblAutoData As System.Windows.Forms.Label
    Friend WithEvents DS_VIN1 As TowAdmin.DS_VIN
    Friend WithEvents lblPOS4 As System.Windows.Forms.Label
    Friend WithEvents lblPOS5 As System.Windows.Forms.Label
    Friend WithEvents lblPOS6 As System.Windows.Forms.Label
    Friend WithEvents lblPOS7 As System.Windows.Forms.Label
    Friend WithEvents lblPOS8 As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VINDecoder))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblPOS8 = New System.Windows.Forms.Label
        Me.DS_VIN1 = New TowAdmin.DS_VIN
        Me.lblPOS7 = New System.Windows.Forms.Label
        Me.lblPOS6 = New System.Windows.Forms.Label
        Me.lblPOS5 = New System.Windows.Forms.Label
        Me.lblPOS4 = New System.Windows.Forms.Label
        Me.lblAutoData = New System.Windows.Forms.Label
        Me.lblYearData = New System.Windows.Forms.Label
        Me.lblModelData = New System.Windows.Forms.Label
        Me.lblMakeData = New System.Windows.Forms.Label
        Me.lblVINData = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBodyInfo = New System.Windows.Forms.Label
        Me.lblModelInfo = New System.Windows.Forms.Label
        Me.lblMakeInfo = New System.Windows.Forms.Label
        Me.lblYearInfo = New System.Windows.Forms.Label
        Me.lblValidVIN = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblMake = New System.Windows.Forms.Label
        Me.lblYear = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnDecode = New System.Windows.Forms.Button
        Me.lblEnterVIN = New System.Windows.Forms.Label
        Me.txtVIN = New System.Windows.Forms.TextBox
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_VIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.lblPOS8)
        Me.GroupBox1.Controls.Add(Me.lblPOS7)
        Me.GroupBox1.Controls.Add(Me.lblPOS6)
        Me.GroupBox1.Controls.Add(Me.lblPOS5)
        Me.GroupBox1.Controls.Add(Me.lblPOS4)
        Me.GroupBox1.Controls.Add(Me.lblAutoData)
        Me.GroupBox1.Controls.Add(Me.lblYearData)
        Me.GroupBox1.Controls.Add(Me.lblModelData)
        Me.GroupBox1.Controls.Add(Me.lblMakeData)
        Me.GroupBox1.Controls.Add(Me.lblVINData)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.btnDecode)
        Me.GroupBox1.Controls.Add(Me.lblEnterVIN)
        Me.GroupBox1.Controls.Add(Me.txtVIN)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 131)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "VIN Decoder"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(160, 130)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 44)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lblPOS8
        '
        Me.lblPOS8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.POS_8", True))
        Me.lblPOS8.Location = New System.Drawing.Point(20, 20)
        Me.lblPOS8.Name = "lblPOS8"
        Me.lblPOS8.Size = New System.Drawing.Size(0, 0)
        Me.lblPOS8.TabIndex = 14
        '
        'DS_VIN1
        '
        Me.DS_VIN1.DataSetName = "DS_VIN"
        Me.DS_VIN1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_VIN1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblPOS7
        '
        Me.lblPOS7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.POS_7", True))
        Me.lblPOS7.Location = New System.Drawing.Point(20, 20)
        Me.lblPOS7.Name = "lblPOS7"
        Me.lblPOS7.Size = New System.Drawing.Size(0, 0)
        Me.lblPOS7.TabIndex = 13
        '
        'lblPOS6
        '
        Me.lblPOS6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.POS_6", True))
        Me.lblPOS6.Location = New System.Drawing.Point(20, 20)
        Me.lblPOS6.Name = "lblPOS6"
        Me.lblPOS6.Size = New System.Drawing.Size(0, 0)
        Me.lblPOS6.TabIndex = 12
        '
        'lblPOS5
        '
        Me.lblPOS5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.POS_5", True))
        Me.lblPOS5.Location = New System.Drawing.Point(20, 20)
        Me.lblPOS5.Name = "lblPOS5"
        Me.lblPOS5.Size = New System.Drawing.Size(0, 0)
        Me.lblPOS5.TabIndex = 11
        '
        'lblPOS4
        '
        Me.lblPOS4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.POS_4", True))
        Me.lblPOS4.Location = New System.Drawing.Point(20, 20)
        Me.lblPOS4.Name = "lblPOS4"
        Me.lblPOS4.Size = New System.Drawing.Size(0, 0)
        Me.lblPOS4.TabIndex = 10
        '
        'lblAutoData
        '
        Me.lblAutoData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.AUTOINT_ID", True))
        Me.lblAutoData.Location = New System.Drawing.Point(20, 20)
        Me.lblAutoData.Name = "lblAutoData"
        Me.lblAutoData.Size = New System.Drawing.Size(0, 0)
        Me.lblAutoData.TabIndex = 9
        Me.lblAutoData.Text = "auto"
        '
        'lblYearData
        '
        Me.lblYearData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.YEAR_ID", True))
        Me.lblYearData.Location = New System.Drawing.Point(20, 20)
        Me.lblYearData.Name = "lblYearData"
        Me.lblYearData.Size = New System.Drawing.Size(0, 0)
        Me.lblYearData.TabIndex = 8
        Me.lblYearData.Text = "year"
        '
        'lblModelData
        '
        Me.lblModelData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.MODEL_ID", True))
        Me.lblModelData.Location = New System.Drawing.Point(20, 20)
        Me.lblModelData.Name = "lblModelData"
        Me.lblModelData.Size = New System.Drawing.Size(0, 0)
        Me.lblModelData.TabIndex = 7
        Me.lblModelData.Text = "model"
        '
        'lblMakeData
        '
        Me.lblMakeData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.MAKE_ID", True))
        Me.lblMakeData.Location = New System.Drawing.Point(20, 20)
        Me.lblMakeData.Name = "lblMakeData"
        Me.lblMakeData.Size = New System.Drawing.Size(0, 0)
        Me.lblMakeData.TabIndex = 6
        Me.lblMakeData.Text = "make"
        '
        'lblVINData
        '
        Me.lblVINData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_VIN1, "tbl_VIN.VIN_ID", True))
        Me.lblVINData.Location = New System.Drawing.Point(20, 20)
        Me.lblVINData.Name = "lblVINData"
        Me.lblVINData.Size = New System.Drawing.Size(0, 0)
        Me.lblVINData.TabIndex = 5
        Me.lblVINData.Text = "vin"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblBodyInfo)
        Me.Panel1.Controls.Add(Me.lblModelInfo)
        Me.Panel1.Controls.Add(Me.lblMakeInfo)
        Me.Panel1.Controls.Add(Me.lblYearInfo)
        Me.Panel1.Controls.Add(Me.lblValidVIN)
        Me.Panel1.Controls.Add(Me.lblModel)
        Me.Panel1.Controls.Add(Me.lblMake)
        Me.Panel1.Controls.Add(Me.lblYear)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(8, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 80)
        Me.Panel1.TabIndex = 3
        '
        'lblBodyInfo
        '
        Me.lblBodyInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBodyInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBodyInfo.Location = New System.Drawing.Point(224, 32)
        Me.lblBodyInfo.Name = "lblBodyInfo"
        Me.lblBodyInfo.Size = New System.Drawing.Size(72, 23)
        Me.lblBodyInfo.TabIndex = 7
        Me.lblBodyInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModelInfo
        '
        Me.lblModelInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModelInfo.Location = New System.Drawing.Point(64, 32)
        Me.lblModelInfo.Name = "lblModelInfo"
        Me.lblModelInfo.Size = New System.Drawing.Size(152, 23)
        Me.lblModelInfo.TabIndex = 6
        Me.lblModelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMakeInfo
        '
        Me.lblMakeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMakeInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMakeInfo.Location = New System.Drawing.Point(184, 8)
        Me.lblMakeInfo.Name = "lblMakeInfo"
        Me.lblMakeInfo.Size = New System.Drawing.Size(104, 23)
        Me.lblMakeInfo.TabIndex = 5
        Me.lblMakeInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYearInfo
        '
        Me.lblYearInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYearInfo.Location = New System.Drawing.Point(64, 8)
        Me.lblYearInfo.Name = "lblYearInfo"
        Me.lblYearInfo.Size = New System.Drawing.Size(64, 23)
        Me.lblYearInfo.TabIndex = 4
        Me.lblYearInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValidVIN
        '
        Me.lblValidVIN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblValidVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValidVIN.Location = New System.Drawing.Point(8, 56)
        Me.lblValidVIN.Name = "lblValidVIN"
        Me.lblValidVIN.Size = New System.Drawing.Size(360, 23)
        Me.lblValidVIN.TabIndex = 3
        Me.lblValidVIN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblModel
        '
        Me.lblModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModel.Location = New System.Drawing.Point(8, 32)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(48, 23)
        Me.lblModel.TabIndex = 2
        Me.lblModel.Text = "Model:"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMake
        '
        Me.lblMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMake.Location = New System.Drawing.Point(136, 8)
        Me.lblMake.Name = "lblMake"
        Me.lblMake.Size = New System.Drawing.Size(48, 23)
        Me.lblMake.TabIndex = 1
        Me.lblMake.Text = "Make:"
        Me.lblMake.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear.Location = New System.Drawing.Point(8, 8)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(48, 23)
        Me.lblYear.TabIndex = 0
        Me.lblYear.Text = "Year:"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Navy
        Me.btnClear.Location = New System.Drawing.Point(292, 3)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(80, 26)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "Clear Screen"
        '
        'btnDecode
        '
        Me.btnDecode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecode.ForeColor = System.Drawing.Color.Navy
        Me.btnDecode.Image = CType(resources.GetObject("btnDecode.Image"), System.Drawing.Image)
        Me.btnDecode.Location = New System.Drawing.Point(300, 18)
        Me.btnDecode.Name = "btnDecode"
        Me.btnDecode.Size = New System.Drawing.Size(80, 26)
        Me.btnDecode.TabIndex = 2
        Me.btnDecode.Text = "Decode"
        Me.btnDecode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDecode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblEnterVIN
        '
        Me.lblEnterVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterVIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterVIN.Location = New System.Drawing.Point(12, 21)
        Me.lblEnterVIN.Name = "lblEnterVIN"
        Me.lblEnterVIN.Size = New System.Drawing.Size(64, 23)
        Me.lblEnterVIN.TabIndex = 1
        Me.lblEnterVIN.Text = "Enter VIN"
        Me.lblEnterVIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVIN
        '
        Me.txtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVIN.Location = New System.Drawing.Point(82, 20)
        Me.txtVIN.Name = "txtVIN"
        Me.txtVIN.Size = New System.Drawing.Size(212, 22)
        Me.txtVIN.TabIndex = 0
        Me.txtVIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VIN", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AUTOINT_ID", "AUTOINT_ID"), New System.Data.Common.DataColumnMapping("MAKE_ID", "MAKE_ID"), New System.Data.Common.DataColumnMapping("MODEL_ID", "MODEL_ID"), New System.Data.Common.DataColumnMapping("VIN_ID", "VIN_ID"), New System.Data.Common.DataColumnMapping("YEAR_ID", "YEAR_ID"), New System.Data.Common.DataColumnMapping("POS_4", "POS_4"), New System.Data.Common.DataColumnMapping("POS_5", "POS_5"), New System.Data.Common.DataColumnMapping("POS_6", "POS_6"), New System.Data.Common.DataColumnMapping("POS_7", "POS_7"), New System.Data.Common.DataColumnMapping("POS_8", "POS_8")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_VIN WHERE (AUTOINT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_AUTOINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AUTOINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_VIN(MAKE_ID, MODEL_ID, VIN_ID, YEAR_ID, POS_4, POS_5, POS_6, POS_7" & _
            ", POS_8) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("MAKE_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "MAKE_ID"), New System.Data.OleDb.OleDbParameter("MODEL_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "MODEL_ID"), New System.Data.OleDb.OleDbParameter("VIN_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "VIN_ID"), New System.Data.OleDb.OleDbParameter("YEAR_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "YEAR_ID"), New System.Data.OleDb.OleDbParameter("POS_4", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_4"), New System.Data.OleDb.OleDbParameter("POS_5", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_5"), New System.Data.OleDb.OleDbParameter("POS_6", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_6"), New System.Data.OleDb.OleDbParameter("POS_7", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_7"), New System.Data.OleDb.OleDbParameter("POS_8", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_8")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT AUTOINT_ID, MAKE_ID, MODEL_ID, VIN_ID, YEAR_ID, POS_4, POS_5, POS_6, POS_7" & _
            ", POS_8 FROM tbl_VIN"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_VIN SET MAKE_ID = ?, MODEL_ID = ?, VIN_ID = ?, YEAR_ID = ?, POS_4 = ?," & _
            " POS_5 = ?, POS_6 = ?, POS_7 = ?, POS_8 = ? WHERE (AUTOINT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("MAKE_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "MAKE_ID"), New System.Data.OleDb.OleDbParameter("MODEL_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "MODEL_ID"), New System.Data.OleDb.OleDbParameter("VIN_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "VIN_ID"), New System.Data.OleDb.OleDbParameter("YEAR_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "YEAR_ID"), New System.Data.OleDb.OleDbParameter("POS_4", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_4"), New System.Data.OleDb.OleDbParameter("POS_5", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_5"), New System.Data.OleDb.OleDbParameter("POS_6", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_6"), New System.Data.OleDb.OleDbParameter("POS_7", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_7"), New System.Data.OleDb.OleDbParameter("POS_8", System.Data.OleDb.OleDbType.VarWChar, 50, "POS_8"), New System.Data.OleDb.OleDbParameter("Original_AUTOINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AUTOINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'VINDecoder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 131)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "VINDecoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VIN Decoder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_VIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
