<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigWiz4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTRUCK_LICENSE_TYPE As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_NUMBER As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_BODY As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_COLOR As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_MAKE As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_MODEL As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_YEAR As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_VIN As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_LICENSE_NUMBER As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_LICENSE_STATE As System.Windows.Forms.Label
    Friend WithEvents lblTRUCK_LICENSE_YEAR As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents chkInactivate As System.Windows.Forms.CheckBox
    Friend WithEvents lblInactiveData As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_TRUCK As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents txtTRUCK_BODY As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_COLOR As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_MAKE As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_MODEL As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_YEAR As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_LICENSE_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_LICENSE_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_LICENSE_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_LICENSE_YEAR As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_VIN As System.Windows.Forms.TextBox
    Friend WithEvents txtTRUCK_COMMENTS As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TRUCK1 As TowAdmin.DS_tbl_TRUCK

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigWiz4))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_TRUCK = New System.Data.OleDb.OleDbDataAdapter()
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTRUCK_BODY = New System.Windows.Forms.Label()
        Me.lblTRUCK_COLOR = New System.Windows.Forms.Label()
        Me.txtTRUCK_BODY = New System.Windows.Forms.TextBox()
        Me.DS_tbl_TRUCK1 = New TowAdmin.DS_tbl_TRUCK()
        Me.txtTRUCK_COLOR = New System.Windows.Forms.TextBox()
        Me.lblTRUCK_MAKE = New System.Windows.Forms.Label()
        Me.lblTRUCK_MODEL = New System.Windows.Forms.Label()
        Me.lblTRUCK_YEAR = New System.Windows.Forms.Label()
        Me.txtTRUCK_MAKE = New System.Windows.Forms.TextBox()
        Me.txtTRUCK_MODEL = New System.Windows.Forms.TextBox()
        Me.txtTRUCK_YEAR = New System.Windows.Forms.TextBox()
        Me.lblTRUCK_LICENSE_TYPE = New System.Windows.Forms.Label()
        Me.txtTRUCK_LICENSE_TYPE = New System.Windows.Forms.TextBox()
        Me.lblTRUCK_NUMBER = New System.Windows.Forms.Label()
        Me.txtTRUCK_NUMBER = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblTRUCK_LICENSE_NUMBER = New System.Windows.Forms.Label()
        Me.lblTRUCK_LICENSE_STATE = New System.Windows.Forms.Label()
        Me.txtTRUCK_LICENSE_NUMBER = New System.Windows.Forms.TextBox()
        Me.txtTRUCK_LICENSE_STATE = New System.Windows.Forms.TextBox()
        Me.lblTRUCK_LICENSE_YEAR = New System.Windows.Forms.Label()
        Me.txtTRUCK_LICENSE_YEAR = New System.Windows.Forms.TextBox()
        Me.lblTRUCK_VIN = New System.Windows.Forms.Label()
        Me.txtTRUCK_VIN = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtTRUCK_COMMENTS = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.chkInactivate = New System.Windows.Forms.CheckBox()
        Me.lblInactiveData = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_TRUCK
        '
        Me.DA_tbl_TRUCK.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_TRUCK.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_TRUCK.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_TRUCK.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TRUCK", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TRUCK_BODY", "TRUCK_BODY"), New System.Data.Common.DataColumnMapping("TRUCK_COLOR", "TRUCK_COLOR"), New System.Data.Common.DataColumnMapping("TRUCK_COMMENTS", "TRUCK_COMMENTS"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_NUMBER", "TRUCK_LICENSE_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_STATE", "TRUCK_LICENSE_STATE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_TYPE", "TRUCK_LICENSE_TYPE"), New System.Data.Common.DataColumnMapping("TRUCK_LICENSE_YEAR", "TRUCK_LICENSE_YEAR"), New System.Data.Common.DataColumnMapping("TRUCK_MAKE", "TRUCK_MAKE"), New System.Data.Common.DataColumnMapping("TRUCK_MODEL", "TRUCK_MODEL"), New System.Data.Common.DataColumnMapping("TRUCK_NUMBER", "TRUCK_NUMBER"), New System.Data.Common.DataColumnMapping("TRUCK_VIN", "TRUCK_VIN"), New System.Data.Common.DataColumnMapping("TRUCK_YEAR", "TRUCK_YEAR"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE")})})
        Me.DA_tbl_TRUCK.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TRUCK WHERE (TRUCK_NUMBER = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("TRUCK_BODY", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_BODY"), New System.Data.OleDb.OleDbParameter("TRUCK_COLOR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_COLOR"), New System.Data.OleDb.OleDbParameter("TRUCK_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "TRUCK_COMMENTS"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_STATE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_TYPE"), New System.Data.OleDb.OleDbParameter("TRUCK_LICENSE_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_LICENSE_YEAR"), New System.Data.OleDb.OleDbParameter("TRUCK_MAKE", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MAKE"), New System.Data.OleDb.OleDbParameter("TRUCK_MODEL", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_MODEL"), New System.Data.OleDb.OleDbParameter("TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_NUMBER"), New System.Data.OleDb.OleDbParameter("TRUCK_VIN", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_VIN"), New System.Data.OleDb.OleDbParameter("TRUCK_YEAR", System.Data.OleDb.OleDbType.VarWChar, 50, "TRUCK_YEAR"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("Original_TRUCK_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TRUCK_NUMBER", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(249, 360)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 12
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
        Me.btnCancelAll.Location = New System.Drawing.Point(151, 360)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(96, 26)
        Me.btnCancelAll.TabIndex = 13
        Me.btnCancelAll.Text = " Exit Wizard"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnNavFirst
        '
        Me.btnNavFirst.ForeColor = System.Drawing.Color.Navy
        Me.btnNavFirst.Location = New System.Drawing.Point(44, 328)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 16
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.ForeColor = System.Drawing.Color.Navy
        Me.btnNavPrev.Location = New System.Drawing.Point(84, 328)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 17
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.ForeColor = System.Drawing.Color.Navy
        Me.lblNavLocation.Location = New System.Drawing.Point(116, 328)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 29
        Me.lblNavLocation.Text = "No Records"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.ForeColor = System.Drawing.Color.Navy
        Me.btnNavNext.Location = New System.Drawing.Point(212, 328)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 18
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.ForeColor = System.Drawing.Color.Navy
        Me.btnLast.Location = New System.Drawing.Point(244, 328)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 19
        Me.btnLast.Text = ">>"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_BODY)
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_COLOR)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_BODY)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_COLOR)
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_MAKE)
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_MODEL)
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_YEAR)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_MAKE)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_MODEL)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_YEAR)
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_LICENSE_TYPE)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_LICENSE_TYPE)
        Me.GroupBox1.Controls.Add(Me.lblTRUCK_NUMBER)
        Me.GroupBox1.Controls.Add(Me.txtTRUCK_NUMBER)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vehicle Details"
        '
        'lblTRUCK_BODY
        '
        Me.lblTRUCK_BODY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_BODY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_BODY.Location = New System.Drawing.Point(100, 80)
        Me.lblTRUCK_BODY.Name = "lblTRUCK_BODY"
        Me.lblTRUCK_BODY.Size = New System.Drawing.Size(40, 23)
        Me.lblTRUCK_BODY.TabIndex = 23
        Me.lblTRUCK_BODY.Text = "Body"
        Me.lblTRUCK_BODY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTRUCK_COLOR
        '
        Me.lblTRUCK_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_COLOR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_COLOR.Location = New System.Drawing.Point(220, 80)
        Me.lblTRUCK_COLOR.Name = "lblTRUCK_COLOR"
        Me.lblTRUCK_COLOR.Size = New System.Drawing.Size(40, 23)
        Me.lblTRUCK_COLOR.TabIndex = 24
        Me.lblTRUCK_COLOR.Text = "Color"
        Me.lblTRUCK_COLOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTRUCK_BODY
        '
        Me.txtTRUCK_BODY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_BODY", True))
        Me.txtTRUCK_BODY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_BODY.Location = New System.Drawing.Point(140, 80)
        Me.txtTRUCK_BODY.Name = "txtTRUCK_BODY"
        Me.txtTRUCK_BODY.Size = New System.Drawing.Size(80, 22)
        Me.txtTRUCK_BODY.TabIndex = 8
        Me.txtTRUCK_BODY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DS_tbl_TRUCK1
        '
        Me.DS_tbl_TRUCK1.DataSetName = "DS_tbl_TRUCK"
        Me.DS_tbl_TRUCK1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TRUCK1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtTRUCK_COLOR
        '
        Me.txtTRUCK_COLOR.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_COLOR", True))
        Me.txtTRUCK_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_COLOR.Location = New System.Drawing.Point(260, 80)
        Me.txtTRUCK_COLOR.Name = "txtTRUCK_COLOR"
        Me.txtTRUCK_COLOR.Size = New System.Drawing.Size(64, 22)
        Me.txtTRUCK_COLOR.TabIndex = 9
        Me.txtTRUCK_COLOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTRUCK_MAKE
        '
        Me.lblTRUCK_MAKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_MAKE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_MAKE.Location = New System.Drawing.Point(6, 53)
        Me.lblTRUCK_MAKE.Name = "lblTRUCK_MAKE"
        Me.lblTRUCK_MAKE.Size = New System.Drawing.Size(46, 23)
        Me.lblTRUCK_MAKE.TabIndex = 30
        Me.lblTRUCK_MAKE.Text = "Make"
        Me.lblTRUCK_MAKE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTRUCK_MODEL
        '
        Me.lblTRUCK_MODEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_MODEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_MODEL.Location = New System.Drawing.Point(180, 53)
        Me.lblTRUCK_MODEL.Name = "lblTRUCK_MODEL"
        Me.lblTRUCK_MODEL.Size = New System.Drawing.Size(48, 23)
        Me.lblTRUCK_MODEL.TabIndex = 31
        Me.lblTRUCK_MODEL.Text = "Model"
        Me.lblTRUCK_MODEL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTRUCK_YEAR
        '
        Me.lblTRUCK_YEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_YEAR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_YEAR.Location = New System.Drawing.Point(6, 79)
        Me.lblTRUCK_YEAR.Name = "lblTRUCK_YEAR"
        Me.lblTRUCK_YEAR.Size = New System.Drawing.Size(40, 23)
        Me.lblTRUCK_YEAR.TabIndex = 32
        Me.lblTRUCK_YEAR.Text = "Year"
        Me.lblTRUCK_YEAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTRUCK_MAKE
        '
        Me.txtTRUCK_MAKE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_MAKE", True))
        Me.txtTRUCK_MAKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_MAKE.Location = New System.Drawing.Point(52, 53)
        Me.txtTRUCK_MAKE.Name = "txtTRUCK_MAKE"
        Me.txtTRUCK_MAKE.Size = New System.Drawing.Size(128, 22)
        Me.txtTRUCK_MAKE.TabIndex = 5
        Me.txtTRUCK_MAKE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTRUCK_MODEL
        '
        Me.txtTRUCK_MODEL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_MODEL", True))
        Me.txtTRUCK_MODEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_MODEL.Location = New System.Drawing.Point(228, 53)
        Me.txtTRUCK_MODEL.Name = "txtTRUCK_MODEL"
        Me.txtTRUCK_MODEL.Size = New System.Drawing.Size(96, 22)
        Me.txtTRUCK_MODEL.TabIndex = 6
        Me.txtTRUCK_MODEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTRUCK_YEAR
        '
        Me.txtTRUCK_YEAR.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_YEAR", True))
        Me.txtTRUCK_YEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_YEAR.Location = New System.Drawing.Point(52, 80)
        Me.txtTRUCK_YEAR.Name = "txtTRUCK_YEAR"
        Me.txtTRUCK_YEAR.Size = New System.Drawing.Size(48, 22)
        Me.txtTRUCK_YEAR.TabIndex = 7
        Me.txtTRUCK_YEAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTRUCK_LICENSE_TYPE
        '
        Me.lblTRUCK_LICENSE_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_LICENSE_TYPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_LICENSE_TYPE.Location = New System.Drawing.Point(124, 24)
        Me.lblTRUCK_LICENSE_TYPE.Name = "lblTRUCK_LICENSE_TYPE"
        Me.lblTRUCK_LICENSE_TYPE.Size = New System.Drawing.Size(80, 23)
        Me.lblTRUCK_LICENSE_TYPE.TabIndex = 21
        Me.lblTRUCK_LICENSE_TYPE.Text = "Truck Type"
        Me.lblTRUCK_LICENSE_TYPE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTRUCK_LICENSE_TYPE
        '
        Me.txtTRUCK_LICENSE_TYPE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_LICENSE_TYPE", True))
        Me.txtTRUCK_LICENSE_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_LICENSE_TYPE.Location = New System.Drawing.Point(204, 24)
        Me.txtTRUCK_LICENSE_TYPE.Name = "txtTRUCK_LICENSE_TYPE"
        Me.txtTRUCK_LICENSE_TYPE.Size = New System.Drawing.Size(120, 22)
        Me.txtTRUCK_LICENSE_TYPE.TabIndex = 4
        Me.txtTRUCK_LICENSE_TYPE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTRUCK_NUMBER
        '
        Me.lblTRUCK_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_NUMBER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_NUMBER.Location = New System.Drawing.Point(6, 24)
        Me.lblTRUCK_NUMBER.Name = "lblTRUCK_NUMBER"
        Me.lblTRUCK_NUMBER.Size = New System.Drawing.Size(56, 23)
        Me.lblTRUCK_NUMBER.TabIndex = 22
        Me.lblTRUCK_NUMBER.Text = "Truck #"
        Me.lblTRUCK_NUMBER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTRUCK_NUMBER
        '
        Me.txtTRUCK_NUMBER.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_NUMBER", True))
        Me.txtTRUCK_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_NUMBER.Location = New System.Drawing.Point(68, 24)
        Me.txtTRUCK_NUMBER.Name = "txtTRUCK_NUMBER"
        Me.txtTRUCK_NUMBER.Size = New System.Drawing.Size(48, 22)
        Me.txtTRUCK_NUMBER.TabIndex = 3
        Me.txtTRUCK_NUMBER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblTRUCK_LICENSE_NUMBER)
        Me.GroupBox2.Controls.Add(Me.lblTRUCK_LICENSE_STATE)
        Me.GroupBox2.Controls.Add(Me.txtTRUCK_LICENSE_NUMBER)
        Me.GroupBox2.Controls.Add(Me.txtTRUCK_LICENSE_STATE)
        Me.GroupBox2.Controls.Add(Me.lblTRUCK_LICENSE_YEAR)
        Me.GroupBox2.Controls.Add(Me.txtTRUCK_LICENSE_YEAR)
        Me.GroupBox2.Controls.Add(Me.lblTRUCK_VIN)
        Me.GroupBox2.Controls.Add(Me.txtTRUCK_VIN)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(329, 88)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VIN && Licence Information"
        '
        'lblTRUCK_LICENSE_NUMBER
        '
        Me.lblTRUCK_LICENSE_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_LICENSE_NUMBER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_LICENSE_NUMBER.Location = New System.Drawing.Point(12, 56)
        Me.lblTRUCK_LICENSE_NUMBER.Name = "lblTRUCK_LICENSE_NUMBER"
        Me.lblTRUCK_LICENSE_NUMBER.Size = New System.Drawing.Size(48, 23)
        Me.lblTRUCK_LICENSE_NUMBER.TabIndex = 25
        Me.lblTRUCK_LICENSE_NUMBER.Text = "Plate #"
        Me.lblTRUCK_LICENSE_NUMBER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTRUCK_LICENSE_STATE
        '
        Me.lblTRUCK_LICENSE_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_LICENSE_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_LICENSE_STATE.Location = New System.Drawing.Point(164, 56)
        Me.lblTRUCK_LICENSE_STATE.Name = "lblTRUCK_LICENSE_STATE"
        Me.lblTRUCK_LICENSE_STATE.Size = New System.Drawing.Size(40, 23)
        Me.lblTRUCK_LICENSE_STATE.TabIndex = 26
        Me.lblTRUCK_LICENSE_STATE.Text = "State"
        Me.lblTRUCK_LICENSE_STATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTRUCK_LICENSE_NUMBER
        '
        Me.txtTRUCK_LICENSE_NUMBER.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_LICENSE_NUMBER", True))
        Me.txtTRUCK_LICENSE_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_LICENSE_NUMBER.Location = New System.Drawing.Point(60, 56)
        Me.txtTRUCK_LICENSE_NUMBER.Name = "txtTRUCK_LICENSE_NUMBER"
        Me.txtTRUCK_LICENSE_NUMBER.Size = New System.Drawing.Size(100, 22)
        Me.txtTRUCK_LICENSE_NUMBER.TabIndex = 11
        Me.txtTRUCK_LICENSE_NUMBER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTRUCK_LICENSE_STATE
        '
        Me.txtTRUCK_LICENSE_STATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_LICENSE_STATE", True))
        Me.txtTRUCK_LICENSE_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_LICENSE_STATE.Location = New System.Drawing.Point(204, 56)
        Me.txtTRUCK_LICENSE_STATE.Name = "txtTRUCK_LICENSE_STATE"
        Me.txtTRUCK_LICENSE_STATE.Size = New System.Drawing.Size(32, 22)
        Me.txtTRUCK_LICENSE_STATE.TabIndex = 12
        Me.txtTRUCK_LICENSE_STATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTRUCK_LICENSE_YEAR
        '
        Me.lblTRUCK_LICENSE_YEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_LICENSE_YEAR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_LICENSE_YEAR.Location = New System.Drawing.Point(236, 56)
        Me.lblTRUCK_LICENSE_YEAR.Name = "lblTRUCK_LICENSE_YEAR"
        Me.lblTRUCK_LICENSE_YEAR.Size = New System.Drawing.Size(40, 23)
        Me.lblTRUCK_LICENSE_YEAR.TabIndex = 27
        Me.lblTRUCK_LICENSE_YEAR.Text = "Year"
        Me.lblTRUCK_LICENSE_YEAR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTRUCK_LICENSE_YEAR
        '
        Me.txtTRUCK_LICENSE_YEAR.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_LICENSE_YEAR", True))
        Me.txtTRUCK_LICENSE_YEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_LICENSE_YEAR.Location = New System.Drawing.Point(276, 56)
        Me.txtTRUCK_LICENSE_YEAR.Name = "txtTRUCK_LICENSE_YEAR"
        Me.txtTRUCK_LICENSE_YEAR.Size = New System.Drawing.Size(48, 22)
        Me.txtTRUCK_LICENSE_YEAR.TabIndex = 13
        Me.txtTRUCK_LICENSE_YEAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTRUCK_VIN
        '
        Me.lblTRUCK_VIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTRUCK_VIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRUCK_VIN.Location = New System.Drawing.Point(12, 24)
        Me.lblTRUCK_VIN.Name = "lblTRUCK_VIN"
        Me.lblTRUCK_VIN.Size = New System.Drawing.Size(32, 23)
        Me.lblTRUCK_VIN.TabIndex = 21
        Me.lblTRUCK_VIN.Text = "VIN"
        Me.lblTRUCK_VIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTRUCK_VIN
        '
        Me.txtTRUCK_VIN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_VIN", True))
        Me.txtTRUCK_VIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_VIN.Location = New System.Drawing.Point(44, 24)
        Me.txtTRUCK_VIN.Name = "txtTRUCK_VIN"
        Me.txtTRUCK_VIN.Size = New System.Drawing.Size(280, 22)
        Me.txtTRUCK_VIN.TabIndex = 10
        Me.txtTRUCK_VIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTRUCK_COMMENTS)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 200)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(329, 96)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Comments"
        '
        'txtTRUCK_COMMENTS
        '
        Me.txtTRUCK_COMMENTS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.TRUCK_COMMENTS", True))
        Me.txtTRUCK_COMMENTS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTRUCK_COMMENTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRUCK_COMMENTS.Location = New System.Drawing.Point(3, 18)
        Me.txtTRUCK_COMMENTS.Multiline = True
        Me.txtTRUCK_COMMENTS.Name = "txtTRUCK_COMMENTS"
        Me.txtTRUCK_COMMENTS.Size = New System.Drawing.Size(323, 75)
        Me.txtTRUCK_COMMENTS.TabIndex = 14
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(3, 360)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(81, 26)
        Me.btnAdd.TabIndex = 30
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkInactivate
        '
        Me.chkInactivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivate.Location = New System.Drawing.Point(108, 299)
        Me.chkInactivate.Name = "chkInactivate"
        Me.chkInactivate.Size = New System.Drawing.Size(112, 24)
        Me.chkInactivate.TabIndex = 31
        Me.chkInactivate.Text = "Retire Vehicle"
        '
        'lblInactiveData
        '
        Me.lblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_TRUCK1, "tbl_TRUCK.INACTIVE", True))
        Me.lblInactiveData.Location = New System.Drawing.Point(240, 299)
        Me.lblInactiveData.Name = "lblInactiveData"
        Me.lblInactiveData.Size = New System.Drawing.Size(0, 0)
        Me.lblInactiveData.TabIndex = 32
        Me.lblInactiveData.Text = ""
        '
        'ConfigWiz4
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(329, 388)
        Me.Controls.Add(Me.lblInactiveData)
        Me.Controls.Add(Me.chkInactivate)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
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
        Me.Name = "ConfigWiz4"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Wizard - Step 4: Truck Information"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_TRUCK1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
