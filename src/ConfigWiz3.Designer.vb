Partial Public Class ConfigWiz3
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
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEMPLOYEE_ADDRESS As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_CITY As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_HOME_NUMBER As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_NAME As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_STATE As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_ZIP As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_CODE As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_CONTACT As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_CONTACT_NUMBER As System.Windows.Forms.Label
    Friend WithEvents lblEMPLOYEE_LICENSE As System.Windows.Forms.Label
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents lblInactiveData As System.Windows.Forms.Label
    Friend WithEvents chkMessagingEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents txtMessagingNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblDataTextEnabled As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_EMPLOYEE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents txtEMPLOYEE_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_HOME_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_CONTACT_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_CONTACT As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtEMPLOYEE_LICENSE As System.Windows.Forms.TextBox
    Friend WithEvents txtCOMMENTS As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtComRate As System.Windows.Forms.TextBox
    Friend WithEvents DS_tbl_EMPLOYEE1 As TowAdmin.DS_tbl_EMPLOYEE

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigWiz3))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.btnNavFirst = New System.Windows.Forms.Button()
        Me.btnNavPrev = New System.Windows.Forms.Button()
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.btnNavNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtComRate = New System.Windows.Forms.TextBox()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.lblDataTextEnabled = New System.Windows.Forms.Label()
        Me.lblEMPLOYEE_ADDRESS = New System.Windows.Forms.Label()
        Me.lblEMPLOYEE_CITY = New System.Windows.Forms.Label()
        Me.txtEMPLOYEE_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtEMPLOYEE_CITY = New System.Windows.Forms.TextBox()
        Me.lblEMPLOYEE_HOME_NUMBER = New System.Windows.Forms.Label()
        Me.lblEMPLOYEE_STATE = New System.Windows.Forms.Label()
        Me.lblEMPLOYEE_ZIP = New System.Windows.Forms.Label()
        Me.txtEMPLOYEE_HOME_NUMBER = New System.Windows.Forms.TextBox()
        Me.txtEMPLOYEE_STATE = New System.Windows.Forms.TextBox()
        Me.txtEMPLOYEE_ZIP = New System.Windows.Forms.TextBox()
        Me.txtEMPLOYEE_CONTACT_NUMBER = New System.Windows.Forms.TextBox()
        Me.txtEMPLOYEE_CONTACT = New System.Windows.Forms.TextBox()
        Me.lblEMPLOYEE_CONTACT_NUMBER = New System.Windows.Forms.Label()
        Me.lblEMPLOYEE_CONTACT = New System.Windows.Forms.Label()
        Me.lblInactiveData = New System.Windows.Forms.Label()
        Me.lblEMPLOYEE_NAME = New System.Windows.Forms.Label()
        Me.txtEMPLOYEE_NAME = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkMessagingEnabled = New System.Windows.Forms.CheckBox()
        Me.txtMessagingNumber = New System.Windows.Forms.TextBox()
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.lblEMPLOYEE_CODE = New System.Windows.Forms.Label()
        Me.txtEMPLOYEE_CODE = New System.Windows.Forms.TextBox()
        Me.lblEMPLOYEE_LICENSE = New System.Windows.Forms.Label()
        Me.txtEMPLOYEE_LICENSE = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCOMMENTS = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_EMPLOYEE
        '
        Me.DA_tbl_EMPLOYEE.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_EMPLOYEE.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_EMPLOYEE.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_EMPLOYEE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_EMPLOYEE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMENTS", "COMMENTS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ADDRESS", "EMPLOYEE_ADDRESS"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CITY", "EMPLOYEE_CITY"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CODE", "EMPLOYEE_CODE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT", "EMPLOYEE_CONTACT"), New System.Data.Common.DataColumnMapping("EMPLOYEE_CONTACT_NUMBER", "EMPLOYEE_CONTACT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_HOME_NUMBER", "EMPLOYEE_HOME_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_LICENSE", "EMPLOYEE_LICENSE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_NAME", "EMPLOYEE_NAME"), New System.Data.Common.DataColumnMapping("EMPLOYEE_STATE", "EMPLOYEE_STATE"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_ENABLED", "EMPLOYEE_TEXT_ENABLED"), New System.Data.Common.DataColumnMapping("EMPLOYEE_TEXT_NUMBER", "EMPLOYEE_TEXT_NUMBER"), New System.Data.Common.DataColumnMapping("EMPLOYEE_ZIP", "EMPLOYEE_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_EMPLOYEE.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_EMPLOYEE WHERE (EMPLOYEE_CODE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "COMMENTS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_ADDRESS"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CITY", System.Data.OleDb.OleDbType.VarWChar, 75, "EMPLOYEE_CITY"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CODE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_CONTACT"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_CONTACT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_CONTACT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_HOME_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_HOME_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_LICENSE", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_LICENSE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_NAME", System.Data.OleDb.OleDbType.VarWChar, 150, "EMPLOYEE_NAME"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "EMPLOYEE_STATE"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_ENABLED", System.Data.OleDb.OleDbType.[Boolean], 2, "EMPLOYEE_TEXT_ENABLED"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_TEXT_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "EMPLOYEE_TEXT_NUMBER"), New System.Data.OleDb.OleDbParameter("EMPLOYEE_ZIP", System.Data.OleDb.OleDbType.VarWChar, 20, "EMPLOYEE_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_EMPLOYEE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EMPLOYEE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(656, 248)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 17
        Me.btnUpdate.Text = "Next >>"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancelAll
        '
        Me.btnCancelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Image = CType(resources.GetObject("btnCancelAll.Image"), System.Drawing.Image)
        Me.btnCancelAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelAll.Location = New System.Drawing.Point(552, 248)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(96, 26)
        Me.btnCancelAll.TabIndex = 22
        Me.btnCancelAll.Text = " Exit Wizard"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnNavFirst
        '
        Me.btnNavFirst.ForeColor = System.Drawing.Color.Navy
        Me.btnNavFirst.Location = New System.Drawing.Point(448, 216)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 18
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.ForeColor = System.Drawing.Color.Navy
        Me.btnNavPrev.Location = New System.Drawing.Point(488, 216)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 19
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.ForeColor = System.Drawing.Color.Navy
        Me.lblNavLocation.Location = New System.Drawing.Point(520, 216)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 27
        Me.lblNavLocation.Text = "No Records"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.ForeColor = System.Drawing.Color.Navy
        Me.btnNavNext.Location = New System.Drawing.Point(616, 216)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 20
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.ForeColor = System.Drawing.Color.Navy
        Me.btnLast.Location = New System.Drawing.Point(648, 216)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 21
        Me.btnLast.Text = ">>"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(408, 248)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(85, 26)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtComRate)
        Me.GroupBox1.Controls.Add(Me.lblDataTextEnabled)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_CITY)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_CITY)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_HOME_NUMBER)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_STATE)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_ZIP)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_HOME_NUMBER)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_STATE)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_ZIP)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_CONTACT_NUMBER)
        Me.GroupBox1.Controls.Add(Me.txtEMPLOYEE_CONTACT)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_CONTACT_NUMBER)
        Me.GroupBox1.Controls.Add(Me.lblEMPLOYEE_CONTACT)
        Me.GroupBox1.Controls.Add(Me.lblInactiveData)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 152)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Information"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(222, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 23)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Commission (%)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComRate
        '
        Me.txtComRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_RATE", True))
        Me.txtComRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComRate.Location = New System.Drawing.Point(333, 72)
        Me.txtComRate.Name = "txtComRate"
        Me.txtComRate.Size = New System.Drawing.Size(48, 22)
        Me.txtComRate.TabIndex = 36
        Me.txtComRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_EMPLOYEE1
        '
        Me.DS_tbl_EMPLOYEE1.DataSetName = "DS_tbl_EMPLOYEE"
        Me.DS_tbl_EMPLOYEE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_EMPLOYEE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblDataTextEnabled
        '
        Me.lblDataTextEnabled.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_TEXT_ENABLED", True))
        Me.lblDataTextEnabled.Location = New System.Drawing.Point(196, 76)
        Me.lblDataTextEnabled.Name = "lblDataTextEnabled"
        Me.lblDataTextEnabled.Size = New System.Drawing.Size(0, 0)
        Me.lblDataTextEnabled.TabIndex = 32
        Me.lblDataTextEnabled.Text = ""
        '
        'lblEMPLOYEE_ADDRESS
        '
        Me.lblEMPLOYEE_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_ADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_ADDRESS.Location = New System.Drawing.Point(16, 24)
        Me.lblEMPLOYEE_ADDRESS.Name = "lblEMPLOYEE_ADDRESS"
        Me.lblEMPLOYEE_ADDRESS.Size = New System.Drawing.Size(56, 23)
        Me.lblEMPLOYEE_ADDRESS.TabIndex = 24
        Me.lblEMPLOYEE_ADDRESS.Text = "Address"
        Me.lblEMPLOYEE_ADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEMPLOYEE_CITY
        '
        Me.lblEMPLOYEE_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_CITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_CITY.Location = New System.Drawing.Point(16, 48)
        Me.lblEMPLOYEE_CITY.Name = "lblEMPLOYEE_CITY"
        Me.lblEMPLOYEE_CITY.Size = New System.Drawing.Size(32, 23)
        Me.lblEMPLOYEE_CITY.TabIndex = 26
        Me.lblEMPLOYEE_CITY.Text = "City"
        Me.lblEMPLOYEE_CITY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEMPLOYEE_ADDRESS
        '
        Me.txtEMPLOYEE_ADDRESS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_ADDRESS", True))
        Me.txtEMPLOYEE_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_ADDRESS.Location = New System.Drawing.Point(72, 24)
        Me.txtEMPLOYEE_ADDRESS.Name = "txtEMPLOYEE_ADDRESS"
        Me.txtEMPLOYEE_ADDRESS.Size = New System.Drawing.Size(309, 22)
        Me.txtEMPLOYEE_ADDRESS.TabIndex = 8
        Me.txtEMPLOYEE_ADDRESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPLOYEE_CITY
        '
        Me.txtEMPLOYEE_CITY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_CITY", True))
        Me.txtEMPLOYEE_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_CITY.Location = New System.Drawing.Point(48, 48)
        Me.txtEMPLOYEE_CITY.Name = "txtEMPLOYEE_CITY"
        Me.txtEMPLOYEE_CITY.Size = New System.Drawing.Size(168, 22)
        Me.txtEMPLOYEE_CITY.TabIndex = 9
        Me.txtEMPLOYEE_CITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEMPLOYEE_HOME_NUMBER
        '
        Me.lblEMPLOYEE_HOME_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_HOME_NUMBER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_HOME_NUMBER.Location = New System.Drawing.Point(16, 72)
        Me.lblEMPLOYEE_HOME_NUMBER.Name = "lblEMPLOYEE_HOME_NUMBER"
        Me.lblEMPLOYEE_HOME_NUMBER.Size = New System.Drawing.Size(88, 23)
        Me.lblEMPLOYEE_HOME_NUMBER.TabIndex = 28
        Me.lblEMPLOYEE_HOME_NUMBER.Text = "Home Phone"
        Me.lblEMPLOYEE_HOME_NUMBER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEMPLOYEE_STATE
        '
        Me.lblEMPLOYEE_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_STATE.Location = New System.Drawing.Point(216, 48)
        Me.lblEMPLOYEE_STATE.Name = "lblEMPLOYEE_STATE"
        Me.lblEMPLOYEE_STATE.Size = New System.Drawing.Size(40, 23)
        Me.lblEMPLOYEE_STATE.TabIndex = 30
        Me.lblEMPLOYEE_STATE.Text = "State"
        Me.lblEMPLOYEE_STATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEMPLOYEE_ZIP
        '
        Me.lblEMPLOYEE_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_ZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_ZIP.Location = New System.Drawing.Point(292, 48)
        Me.lblEMPLOYEE_ZIP.Name = "lblEMPLOYEE_ZIP"
        Me.lblEMPLOYEE_ZIP.Size = New System.Drawing.Size(30, 23)
        Me.lblEMPLOYEE_ZIP.TabIndex = 31
        Me.lblEMPLOYEE_ZIP.Text = "Zip"
        Me.lblEMPLOYEE_ZIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEMPLOYEE_HOME_NUMBER
        '
        Me.txtEMPLOYEE_HOME_NUMBER.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_HOME_NUMBER", True))
        Me.txtEMPLOYEE_HOME_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_HOME_NUMBER.Location = New System.Drawing.Point(104, 72)
        Me.txtEMPLOYEE_HOME_NUMBER.Name = "txtEMPLOYEE_HOME_NUMBER"
        Me.txtEMPLOYEE_HOME_NUMBER.Size = New System.Drawing.Size(112, 22)
        Me.txtEMPLOYEE_HOME_NUMBER.TabIndex = 12
        Me.txtEMPLOYEE_HOME_NUMBER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPLOYEE_STATE
        '
        Me.txtEMPLOYEE_STATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_STATE", True))
        Me.txtEMPLOYEE_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_STATE.Location = New System.Drawing.Point(256, 48)
        Me.txtEMPLOYEE_STATE.Name = "txtEMPLOYEE_STATE"
        Me.txtEMPLOYEE_STATE.Size = New System.Drawing.Size(32, 22)
        Me.txtEMPLOYEE_STATE.TabIndex = 10
        Me.txtEMPLOYEE_STATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPLOYEE_ZIP
        '
        Me.txtEMPLOYEE_ZIP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_ZIP", True))
        Me.txtEMPLOYEE_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_ZIP.Location = New System.Drawing.Point(323, 48)
        Me.txtEMPLOYEE_ZIP.Name = "txtEMPLOYEE_ZIP"
        Me.txtEMPLOYEE_ZIP.Size = New System.Drawing.Size(58, 22)
        Me.txtEMPLOYEE_ZIP.TabIndex = 11
        Me.txtEMPLOYEE_ZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPLOYEE_CONTACT_NUMBER
        '
        Me.txtEMPLOYEE_CONTACT_NUMBER.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_CONTACT_NUMBER", True))
        Me.txtEMPLOYEE_CONTACT_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_CONTACT_NUMBER.Location = New System.Drawing.Point(144, 120)
        Me.txtEMPLOYEE_CONTACT_NUMBER.Name = "txtEMPLOYEE_CONTACT_NUMBER"
        Me.txtEMPLOYEE_CONTACT_NUMBER.Size = New System.Drawing.Size(144, 22)
        Me.txtEMPLOYEE_CONTACT_NUMBER.TabIndex = 14
        Me.txtEMPLOYEE_CONTACT_NUMBER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEMPLOYEE_CONTACT
        '
        Me.txtEMPLOYEE_CONTACT.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_CONTACT", True))
        Me.txtEMPLOYEE_CONTACT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_CONTACT.Location = New System.Drawing.Point(144, 96)
        Me.txtEMPLOYEE_CONTACT.Name = "txtEMPLOYEE_CONTACT"
        Me.txtEMPLOYEE_CONTACT.Size = New System.Drawing.Size(237, 22)
        Me.txtEMPLOYEE_CONTACT.TabIndex = 13
        Me.txtEMPLOYEE_CONTACT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEMPLOYEE_CONTACT_NUMBER
        '
        Me.lblEMPLOYEE_CONTACT_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_CONTACT_NUMBER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_CONTACT_NUMBER.Location = New System.Drawing.Point(16, 120)
        Me.lblEMPLOYEE_CONTACT_NUMBER.Name = "lblEMPLOYEE_CONTACT_NUMBER"
        Me.lblEMPLOYEE_CONTACT_NUMBER.Size = New System.Drawing.Size(120, 23)
        Me.lblEMPLOYEE_CONTACT_NUMBER.TabIndex = 22
        Me.lblEMPLOYEE_CONTACT_NUMBER.Text = "Contact Phone #"
        Me.lblEMPLOYEE_CONTACT_NUMBER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEMPLOYEE_CONTACT
        '
        Me.lblEMPLOYEE_CONTACT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_CONTACT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_CONTACT.Location = New System.Drawing.Point(16, 96)
        Me.lblEMPLOYEE_CONTACT.Name = "lblEMPLOYEE_CONTACT"
        Me.lblEMPLOYEE_CONTACT.Size = New System.Drawing.Size(128, 23)
        Me.lblEMPLOYEE_CONTACT.TabIndex = 20
        Me.lblEMPLOYEE_CONTACT.Text = "Emergency Contact"
        Me.lblEMPLOYEE_CONTACT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInactiveData
        '
        Me.lblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.INACTIVE", True))
        Me.lblInactiveData.Location = New System.Drawing.Point(48, 112)
        Me.lblInactiveData.Name = "lblInactiveData"
        Me.lblInactiveData.Size = New System.Drawing.Size(0, 0)
        Me.lblInactiveData.TabIndex = 28
        Me.lblInactiveData.Text = ""
        '
        'lblEMPLOYEE_NAME
        '
        Me.lblEMPLOYEE_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_NAME.Location = New System.Drawing.Point(16, 48)
        Me.lblEMPLOYEE_NAME.Name = "lblEMPLOYEE_NAME"
        Me.lblEMPLOYEE_NAME.Size = New System.Drawing.Size(136, 23)
        Me.lblEMPLOYEE_NAME.TabIndex = 29
        Me.lblEMPLOYEE_NAME.Text = "Employee Full Name"
        Me.lblEMPLOYEE_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEMPLOYEE_NAME
        '
        Me.txtEMPLOYEE_NAME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_NAME", True))
        Me.txtEMPLOYEE_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_NAME.Location = New System.Drawing.Point(152, 48)
        Me.txtEMPLOYEE_NAME.Name = "txtEMPLOYEE_NAME"
        Me.txtEMPLOYEE_NAME.Size = New System.Drawing.Size(224, 22)
        Me.txtEMPLOYEE_NAME.TabIndex = 4
        Me.txtEMPLOYEE_NAME.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkMessagingEnabled)
        Me.GroupBox2.Controls.Add(Me.txtMessagingNumber)
        Me.GroupBox2.Controls.Add(Me.chkInactive)
        Me.GroupBox2.Controls.Add(Me.lblEMPLOYEE_CODE)
        Me.GroupBox2.Controls.Add(Me.txtEMPLOYEE_CODE)
        Me.GroupBox2.Controls.Add(Me.lblEMPLOYEE_LICENSE)
        Me.GroupBox2.Controls.Add(Me.txtEMPLOYEE_LICENSE)
        Me.GroupBox2.Controls.Add(Me.lblEMPLOYEE_NAME)
        Me.GroupBox2.Controls.Add(Me.txtEMPLOYEE_NAME)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 128)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Employee Work Data"
        '
        'chkMessagingEnabled
        '
        Me.chkMessagingEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMessagingEnabled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMessagingEnabled.Location = New System.Drawing.Point(16, 96)
        Me.chkMessagingEnabled.Name = "chkMessagingEnabled"
        Me.chkMessagingEnabled.Size = New System.Drawing.Size(136, 24)
        Me.chkMessagingEnabled.TabIndex = 6
        Me.chkMessagingEnabled.Text = "Text Msg Phone #"
        '
        'txtMessagingNumber
        '
        Me.txtMessagingNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_TEXT_NUMBER", True))
        Me.txtMessagingNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessagingNumber.Location = New System.Drawing.Point(152, 96)
        Me.txtMessagingNumber.Name = "txtMessagingNumber"
        Me.txtMessagingNumber.Size = New System.Drawing.Size(224, 22)
        Me.txtMessagingNumber.TabIndex = 7
        Me.txtMessagingNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkInactive
        '
        Me.chkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkInactive.Location = New System.Drawing.Point(232, 24)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(144, 24)
        Me.chkInactive.TabIndex = 10
        Me.chkInactive.TabStop = False
        Me.chkInactive.Text = "Employee Inactive"
        '
        'lblEMPLOYEE_CODE
        '
        Me.lblEMPLOYEE_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_CODE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_CODE.Location = New System.Drawing.Point(16, 24)
        Me.lblEMPLOYEE_CODE.Name = "lblEMPLOYEE_CODE"
        Me.lblEMPLOYEE_CODE.Size = New System.Drawing.Size(100, 23)
        Me.lblEMPLOYEE_CODE.TabIndex = 18
        Me.lblEMPLOYEE_CODE.Text = "Employee Code"
        Me.lblEMPLOYEE_CODE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEMPLOYEE_CODE
        '
        Me.txtEMPLOYEE_CODE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_CODE", True))
        Me.txtEMPLOYEE_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_CODE.Location = New System.Drawing.Point(120, 24)
        Me.txtEMPLOYEE_CODE.Name = "txtEMPLOYEE_CODE"
        Me.txtEMPLOYEE_CODE.Size = New System.Drawing.Size(100, 22)
        Me.txtEMPLOYEE_CODE.TabIndex = 3
        Me.txtEMPLOYEE_CODE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEMPLOYEE_LICENSE
        '
        Me.lblEMPLOYEE_LICENSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPLOYEE_LICENSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMPLOYEE_LICENSE.Location = New System.Drawing.Point(16, 72)
        Me.lblEMPLOYEE_LICENSE.Name = "lblEMPLOYEE_LICENSE"
        Me.lblEMPLOYEE_LICENSE.Size = New System.Drawing.Size(128, 23)
        Me.lblEMPLOYEE_LICENSE.TabIndex = 24
        Me.lblEMPLOYEE_LICENSE.Text = "Drivers License #"
        Me.lblEMPLOYEE_LICENSE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEMPLOYEE_LICENSE
        '
        Me.txtEMPLOYEE_LICENSE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.EMPLOYEE_LICENSE", True))
        Me.txtEMPLOYEE_LICENSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMPLOYEE_LICENSE.Location = New System.Drawing.Point(152, 72)
        Me.txtEMPLOYEE_LICENSE.Name = "txtEMPLOYEE_LICENSE"
        Me.txtEMPLOYEE_LICENSE.Size = New System.Drawing.Size(224, 22)
        Me.txtEMPLOYEE_LICENSE.TabIndex = 5
        Me.txtEMPLOYEE_LICENSE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCOMMENTS)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(408, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 128)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Comments"
        '
        'txtCOMMENTS
        '
        Me.txtCOMMENTS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE.COMMENTS", True))
        Me.txtCOMMENTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOMMENTS.Location = New System.Drawing.Point(8, 24)
        Me.txtCOMMENTS.Multiline = True
        Me.txtCOMMENTS.Name = "txtCOMMENTS"
        Me.txtCOMMENTS.Size = New System.Drawing.Size(304, 96)
        Me.txtCOMMENTS.TabIndex = 15
        '
        'ConfigWiz3
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 285)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnNavFirst)
        Me.Controls.Add(Me.btnNavPrev)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.btnNavNext)
        Me.Controls.Add(Me.btnLast)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfigWiz3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Wizard - Step 3: Employee Information"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_EMPLOYEE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
