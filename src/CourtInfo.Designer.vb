Partial Class CourtInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCOURT_ADDRESS As System.Windows.Forms.Label
    Friend WithEvents lblCOURT_CITY As System.Windows.Forms.Label
    Friend WithEvents lblCOURT_CODE As System.Windows.Forms.Label
    Friend WithEvents lblCOURT_NAME As System.Windows.Forms.Label
    Friend WithEvents lblCOURT_PHONE As System.Windows.Forms.Label
    Friend WithEvents lblCOURT_STATE As System.Windows.Forms.Label
    Friend WithEvents lblCOURT_ZIP As System.Windows.Forms.Label
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents lblInactiveData As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_COURT As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COURT1 As TowAdmin.DS_tbl_COURT
    Friend WithEvents txtCOURT_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtCOURT_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtCOURT_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtCOURT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtCOURT_PHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtCOURT_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtCOURT_ZIP As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CourtInfo))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_tbl_COURT = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnCancelAll = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblCOURT_ADDRESS = New System.Windows.Forms.Label
        Me.lblCOURT_CITY = New System.Windows.Forms.Label
        Me.lblCOURT_CODE = New System.Windows.Forms.Label
        Me.lblCOURT_NAME = New System.Windows.Forms.Label
        Me.txtCOURT_ADDRESS = New System.Windows.Forms.TextBox
        Me.DS_tbl_COURT1 = New TowAdmin.DS_tbl_COURT
        Me.txtCOURT_CITY = New System.Windows.Forms.TextBox
        Me.txtCOURT_CODE = New System.Windows.Forms.TextBox
        Me.txtCOURT_NAME = New System.Windows.Forms.TextBox
        Me.lblCOURT_PHONE = New System.Windows.Forms.Label
        Me.lblCOURT_STATE = New System.Windows.Forms.Label
        Me.lblCOURT_ZIP = New System.Windows.Forms.Label
        Me.txtCOURT_PHONE = New System.Windows.Forms.TextBox
        Me.txtCOURT_STATE = New System.Windows.Forms.TextBox
        Me.txtCOURT_ZIP = New System.Windows.Forms.TextBox
        Me.chkInactive = New System.Windows.Forms.CheckBox
        Me.lblInactiveData = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_COURT
        '
        Me.DA_tbl_COURT.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_COURT.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_COURT.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_COURT.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COURT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COURT_ADDRESS", "COURT_ADDRESS"), New System.Data.Common.DataColumnMapping("COURT_CITY", "COURT_CITY"), New System.Data.Common.DataColumnMapping("COURT_CODE", "COURT_CODE"), New System.Data.Common.DataColumnMapping("COURT_NAME", "COURT_NAME"), New System.Data.Common.DataColumnMapping("COURT_PHONE", "COURT_PHONE"), New System.Data.Common.DataColumnMapping("COURT_STATE", "COURT_STATE"), New System.Data.Common.DataColumnMapping("COURT_ZIP", "COURT_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_COURT.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_COURT WHERE (COURT_CODE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_COURT(COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PH" & _
            "ONE, COURT_STATE, COURT_ZIP, INACTIVE) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT COURT_ADDRESS, COURT_CITY, COURT_CODE, COURT_NAME, COURT_PHONE, COURT_STA" & _
            "TE, COURT_ZIP, INACTIVE FROM tbl_COURT ORDER BY COURT_NAME"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_COURT SET COURT_ADDRESS = ?, COURT_CITY = ?, COURT_CODE = ?, COURT_NA" & _
            "ME = ?, COURT_PHONE = ?, COURT_STATE = ?, COURT_ZIP = ?, INACTIVE = ? WHERE (COU" & _
            "RT_CODE = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COURT_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ADDRESS"), New System.Data.OleDb.OleDbParameter("COURT_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CITY"), New System.Data.OleDb.OleDbParameter("COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_CODE"), New System.Data.OleDb.OleDbParameter("COURT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_NAME"), New System.Data.OleDb.OleDbParameter("COURT_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_PHONE"), New System.Data.OleDb.OleDbParameter("COURT_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_STATE"), New System.Data.OleDb.OleDbParameter("COURT_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "COURT_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_COURT_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COURT_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(288, 136)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 8
        Me.btnUpdate.Text = "Apply"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Image = CType(resources.GetObject("btnCancelAll.Image"), System.Drawing.Image)
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(208, 136)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.TabIndex = 9
        Me.btnCancelAll.Text = " Close"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDelete
        '
        Me.btnDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(8, 136)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCOURT_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.lblCOURT_CITY)
        Me.GroupBox1.Controls.Add(Me.lblCOURT_CODE)
        Me.GroupBox1.Controls.Add(Me.lblCOURT_NAME)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_CITY)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_CODE)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_NAME)
        Me.GroupBox1.Controls.Add(Me.lblCOURT_PHONE)
        Me.GroupBox1.Controls.Add(Me.lblCOURT_STATE)
        Me.GroupBox1.Controls.Add(Me.lblCOURT_ZIP)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_PHONE)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_STATE)
        Me.GroupBox1.Controls.Add(Me.txtCOURT_ZIP)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Court Information"
        '
        'lblCOURT_ADDRESS
        '
        Me.lblCOURT_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_ADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_ADDRESS.Location = New System.Drawing.Point(8, 72)
        Me.lblCOURT_ADDRESS.Name = "lblCOURT_ADDRESS"
        Me.lblCOURT_ADDRESS.Size = New System.Drawing.Size(64, 23)
        Me.lblCOURT_ADDRESS.TabIndex = 17
        Me.lblCOURT_ADDRESS.Text = "Address"
        Me.lblCOURT_ADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCOURT_CITY
        '
        Me.lblCOURT_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_CITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_CITY.Location = New System.Drawing.Point(8, 96)
        Me.lblCOURT_CITY.Name = "lblCOURT_CITY"
        Me.lblCOURT_CITY.Size = New System.Drawing.Size(32, 23)
        Me.lblCOURT_CITY.TabIndex = 19
        Me.lblCOURT_CITY.Text = "City"
        Me.lblCOURT_CITY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCOURT_CODE
        '
        Me.lblCOURT_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_CODE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_CODE.Location = New System.Drawing.Point(8, 24)
        Me.lblCOURT_CODE.Name = "lblCOURT_CODE"
        Me.lblCOURT_CODE.Size = New System.Drawing.Size(80, 23)
        Me.lblCOURT_CODE.TabIndex = 21
        Me.lblCOURT_CODE.Text = "Court Code"
        Me.lblCOURT_CODE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCOURT_NAME
        '
        Me.lblCOURT_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_NAME.Location = New System.Drawing.Point(8, 48)
        Me.lblCOURT_NAME.Name = "lblCOURT_NAME"
        Me.lblCOURT_NAME.Size = New System.Drawing.Size(80, 23)
        Me.lblCOURT_NAME.TabIndex = 24
        Me.lblCOURT_NAME.Text = "Court Name"
        Me.lblCOURT_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCOURT_ADDRESS
        '
        Me.txtCOURT_ADDRESS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_ADDRESS", True))
        Me.txtCOURT_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_ADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_ADDRESS.Location = New System.Drawing.Point(72, 72)
        Me.txtCOURT_ADDRESS.Name = "txtCOURT_ADDRESS"
        Me.txtCOURT_ADDRESS.Size = New System.Drawing.Size(288, 22)
        Me.txtCOURT_ADDRESS.TabIndex = 4
        Me.txtCOURT_ADDRESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_COURT1
        '
        Me.DS_tbl_COURT1.DataSetName = "DS_tbl_COURT"
        Me.DS_tbl_COURT1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COURT1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtCOURT_CITY
        '
        Me.txtCOURT_CITY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_CITY", True))
        Me.txtCOURT_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_CITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_CITY.Location = New System.Drawing.Point(40, 96)
        Me.txtCOURT_CITY.Name = "txtCOURT_CITY"
        Me.txtCOURT_CITY.Size = New System.Drawing.Size(152, 22)
        Me.txtCOURT_CITY.TabIndex = 5
        Me.txtCOURT_CITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCOURT_CODE
        '
        Me.txtCOURT_CODE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_CODE", True))
        Me.txtCOURT_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_CODE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_CODE.Location = New System.Drawing.Point(88, 24)
        Me.txtCOURT_CODE.Name = "txtCOURT_CODE"
        Me.txtCOURT_CODE.Size = New System.Drawing.Size(104, 22)
        Me.txtCOURT_CODE.TabIndex = 1
        Me.txtCOURT_CODE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCOURT_NAME
        '
        Me.txtCOURT_NAME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_NAME", True))
        Me.txtCOURT_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_NAME.Location = New System.Drawing.Point(88, 48)
        Me.txtCOURT_NAME.Name = "txtCOURT_NAME"
        Me.txtCOURT_NAME.Size = New System.Drawing.Size(272, 22)
        Me.txtCOURT_NAME.TabIndex = 3
        Me.txtCOURT_NAME.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCOURT_PHONE
        '
        Me.lblCOURT_PHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_PHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_PHONE.Location = New System.Drawing.Point(192, 24)
        Me.lblCOURT_PHONE.Name = "lblCOURT_PHONE"
        Me.lblCOURT_PHONE.Size = New System.Drawing.Size(64, 23)
        Me.lblCOURT_PHONE.TabIndex = 25
        Me.lblCOURT_PHONE.Text = "Phone #"
        Me.lblCOURT_PHONE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCOURT_STATE
        '
        Me.lblCOURT_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_STATE.Location = New System.Drawing.Point(192, 96)
        Me.lblCOURT_STATE.Name = "lblCOURT_STATE"
        Me.lblCOURT_STATE.Size = New System.Drawing.Size(40, 23)
        Me.lblCOURT_STATE.TabIndex = 26
        Me.lblCOURT_STATE.Text = "State"
        Me.lblCOURT_STATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCOURT_ZIP
        '
        Me.lblCOURT_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOURT_ZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOURT_ZIP.Location = New System.Drawing.Point(264, 96)
        Me.lblCOURT_ZIP.Name = "lblCOURT_ZIP"
        Me.lblCOURT_ZIP.Size = New System.Drawing.Size(32, 23)
        Me.lblCOURT_ZIP.TabIndex = 27
        Me.lblCOURT_ZIP.Text = "Zip"
        Me.lblCOURT_ZIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCOURT_PHONE
        '
        Me.txtCOURT_PHONE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_PHONE", True))
        Me.txtCOURT_PHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_PHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_PHONE.Location = New System.Drawing.Point(256, 24)
        Me.txtCOURT_PHONE.Name = "txtCOURT_PHONE"
        Me.txtCOURT_PHONE.Size = New System.Drawing.Size(104, 22)
        Me.txtCOURT_PHONE.TabIndex = 2
        Me.txtCOURT_PHONE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCOURT_STATE
        '
        Me.txtCOURT_STATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_STATE", True))
        Me.txtCOURT_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_STATE.Location = New System.Drawing.Point(232, 96)
        Me.txtCOURT_STATE.Name = "txtCOURT_STATE"
        Me.txtCOURT_STATE.Size = New System.Drawing.Size(32, 22)
        Me.txtCOURT_STATE.TabIndex = 6
        Me.txtCOURT_STATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCOURT_ZIP
        '
        Me.txtCOURT_ZIP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.COURT_ZIP", True))
        Me.txtCOURT_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOURT_ZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCOURT_ZIP.Location = New System.Drawing.Point(296, 96)
        Me.txtCOURT_ZIP.Name = "txtCOURT_ZIP"
        Me.txtCOURT_ZIP.Size = New System.Drawing.Size(64, 22)
        Me.txtCOURT_ZIP.TabIndex = 7
        Me.txtCOURT_ZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkInactive
        '
        Me.chkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactive.Location = New System.Drawing.Point(96, 136)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(112, 24)
        Me.chkInactive.TabIndex = 10
        Me.chkInactive.Text = "Court Inactive"
        '
        'lblInactiveData
        '
        Me.lblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COURT1, "tbl_COURT.INACTIVE", True))
        Me.lblInactiveData.Location = New System.Drawing.Point(20, 20)
        Me.lblInactiveData.Name = "lblInactiveData"
        Me.lblInactiveData.Size = New System.Drawing.Size(0, 0)
        Me.lblInactiveData.TabIndex = 36
        Me.lblInactiveData.Text = ""
        '
        'CourtInfo
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 165)
        Me.Controls.Add(Me.lblInactiveData)
        Me.Controls.Add(Me.chkInactive)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnDelete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CourtInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Court Information"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_COURT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
