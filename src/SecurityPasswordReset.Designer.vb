<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecurityPasswordReset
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents lblNewPassword As System.Windows.Forms.Label
	Friend WithEvents lblConfirmPassword As System.Windows.Forms.Label
	Friend WithEvents btnApply As System.Windows.Forms.Button
	Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
	Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
	Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
	Friend WithEvents DA_tbl_SECURITY As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents DS_tbl_SECURITY1 As TowAdmin.DS_tbl_SECURITY
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents lblCapsLock As System.Windows.Forms.Label
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents lblPasswordError As System.Windows.Forms.Label
    Friend WithEvents txtOldPassword As System.Windows.Forms.TextBox
	Friend WithEvents lblOldPassword As System.Windows.Forms.Label
	Friend WithEvents DS_tbl_COMPANY_INFO1 As TowAdmin.DS_tbl_COMPANY_INFO
	Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents DA_tbl_PWD_HISTORY As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents DS_tbl_PWD_HISTORY1 As TowAdmin.DS_tbl_PWD_HISTORY
	Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecurityPasswordReset))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtOldPassword = New System.Windows.Forms.TextBox()
        Me.lblOldPassword = New System.Windows.Forms.Label()
        Me.lblPasswordError = New System.Windows.Forms.Label()
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.lblConfirmPassword = New System.Windows.Forms.Label()
        Me.lblNewPassword = New System.Windows.Forms.Label()
        Me.lblCapsLock = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_SECURITY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECURITY1 = New TowAdmin.DS_tbl_SECURITY()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PWD_HISTORY = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_PWD_HISTORY1 = New TowAdmin.DS_tbl_PWD_HISTORY()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_PWD_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOldPassword)
        Me.GroupBox1.Controls.Add(Me.lblOldPassword)
        Me.GroupBox1.Controls.Add(Me.lblPasswordError)
        Me.GroupBox1.Controls.Add(Me.txtConfirmPassword)
        Me.GroupBox1.Controls.Add(Me.txtNewPassword)
        Me.GroupBox1.Controls.Add(Me.lblConfirmPassword)
        Me.GroupBox1.Controls.Add(Me.lblNewPassword)
        Me.GroupBox1.Controls.Add(Me.lblCapsLock)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Security Credentials"
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOldPassword.Location = New System.Drawing.Point(70, 24)
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPassword.Size = New System.Drawing.Size(110, 22)
        Me.txtOldPassword.TabIndex = 1
        '
        'lblOldPassword
        '
        Me.lblOldPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOldPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOldPassword.Location = New System.Drawing.Point(8, 24)
        Me.lblOldPassword.Name = "lblOldPassword"
        Me.lblOldPassword.Size = New System.Drawing.Size(56, 23)
        Me.lblOldPassword.TabIndex = 6
        Me.lblOldPassword.Text = "Old"
        '
        'lblPasswordError
        '
        Me.lblPasswordError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordError.ForeColor = System.Drawing.Color.Maroon
        Me.lblPasswordError.Image = CType(resources.GetObject("lblPasswordError.Image"), System.Drawing.Image)
        Me.lblPasswordError.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPasswordError.Location = New System.Drawing.Point(6, 98)
        Me.lblPasswordError.Name = "lblPasswordError"
        Me.lblPasswordError.Size = New System.Drawing.Size(180, 24)
        Me.lblPasswordError.TabIndex = 5
        Me.lblPasswordError.Text = "Passwords Do Not Match"
        Me.lblPasswordError.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPasswordError.Visible = False
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfirmPassword.Location = New System.Drawing.Point(70, 72)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(110, 22)
        Me.txtConfirmPassword.TabIndex = 3
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPassword.Location = New System.Drawing.Point(70, 48)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(110, 22)
        Me.txtNewPassword.TabIndex = 2
        '
        'lblConfirmPassword
        '
        Me.lblConfirmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirmPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfirmPassword.Location = New System.Drawing.Point(8, 72)
        Me.lblConfirmPassword.Name = "lblConfirmPassword"
        Me.lblConfirmPassword.Size = New System.Drawing.Size(56, 23)
        Me.lblConfirmPassword.TabIndex = 1
        Me.lblConfirmPassword.Text = "Confirm"
        '
        'lblNewPassword
        '
        Me.lblNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewPassword.Location = New System.Drawing.Point(8, 48)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(56, 23)
        Me.lblNewPassword.TabIndex = 0
        Me.lblNewPassword.Text = "New"
        '
        'lblCapsLock
        '
        Me.lblCapsLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapsLock.ForeColor = System.Drawing.Color.Maroon
        Me.lblCapsLock.Image = CType(resources.GetObject("lblCapsLock.Image"), System.Drawing.Image)
        Me.lblCapsLock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCapsLock.Location = New System.Drawing.Point(36, 98)
        Me.lblCapsLock.Name = "lblCapsLock"
        Me.lblCapsLock.Size = New System.Drawing.Size(120, 24)
        Me.lblCapsLock.TabIndex = 4
        Me.lblCapsLock.Text = "CAPS Lock ON"
        Me.lblCapsLock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCapsLock.Visible = False
        '
        'btnApply
        '
        Me.btnApply.ForeColor = System.Drawing.Color.Navy
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.Location = New System.Drawing.Point(105, 131)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 26)
        Me.btnApply.TabIndex = 4
        Me.btnApply.Text = "Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_SECURITY
        '
        Me.DA_tbl_SECURITY.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_SECURITY.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_SECURITY.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_SECURITY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECURITY", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("SECURITY_ACTIVATE", "SECURITY_ACTIVATE"),
            New System.Data.Common.DataColumnMapping("SECURITY_ALIAS", "SECURITY_ALIAS"),
            New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_ADD", "SECURITY_CONFIGURATION_ADD"),
            New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_DELETE", "SECURITY_CONFIGURATION_DELETE"),
            New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_EDIT", "SECURITY_CONFIGURATION_EDIT"),
            New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_ADD", "SECURITY_DISPATCH_ADD"),
            New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_DELETE", "SECURITY_DISPATCH_DELETE"),
            New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_EDIT", "SECURITY_DISPATCH_EDIT"),
            New System.Data.Common.DataColumnMapping("SECURITY_FINANCIAL", "SECURITY_FINANCIAL"),
            New System.Data.Common.DataColumnMapping("SECURITY_FIRST", "SECURITY_FIRST"),
            New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_ADD", "SECURITY_IMPOUND_ADD"),
            New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_DELETE", "SECURITY_IMPOUND_DELETE"),
            New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_EDIT", "SECURITY_IMPOUND_EDIT"),
            New System.Data.Common.DataColumnMapping("SECURITY_LAST", "SECURITY_LAST"),
            New System.Data.Common.DataColumnMapping("SECURITY_PASSWORD", "SECURITY_PASSWORD"),
            New System.Data.Common.DataColumnMapping("SECURITY_PRINT", "SECURITY_PRINT"),
            New System.Data.Common.DataColumnMapping("SECURITY_SECURITY", "SECURITY_SECURITY"),
            New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_ADD", "SECURITY_TRANSPORT_ADD"),
            New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_DELETE", "SECURITY_TRANSPORT_DELETE"),
            New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_EDIT", "SECURITY_TRANSPORT_EDIT"),
            New System.Data.Common.DataColumnMapping("SECURITY_ADVANCED", "SECURITY_ADVANCED"),
            New System.Data.Common.DataColumnMapping("SECURITY_LEVEL", "SECURITY_LEVEL"),
            New System.Data.Common.DataColumnMapping("SECURITY_EXPIRATION", "SECURITY_EXPIRATION")})})
        Me.DA_tbl_SECURITY.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_SECURITY WHERE ((SECURITY_ALIAS = ?))"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"),
            New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"),
            New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"),
            New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"),
            New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"),
            New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"),
            New System.Data.OleDb.OleDbParameter("SECURITY_EXPIRATION", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_EXPIRATION")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ACTIVATE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"),
            New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_CONFIGURATION_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_DISPATCH_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_FINANCIAL"),
            New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"),
            New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_IMPOUND_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PRINT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_SECURITY"),
            New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_ADD"),
            New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_DELETE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_TRANSPORT_EDIT"),
            New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_ADVANCED"),
            New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"),
            New System.Data.OleDb.OleDbParameter("SECURITY_EXPIRATION", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_EXPIRATION"),
            New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECURITY1
        '
        Me.DS_tbl_SECURITY1.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(12, 131)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_COMPANY_INFO
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbCommand1
        Me.DA_tbl_COMPANY_INFO.InsertCommand = Me.OleDbCommand2
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbCommand3
        Me.DA_tbl_COMPANY_INFO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMPANY_INFO", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("AUCTION_ADDRESS", "AUCTION_ADDRESS"),
            New System.Data.Common.DataColumnMapping("AUCTION_CITY", "AUCTION_CITY"),
            New System.Data.Common.DataColumnMapping("AUCTION_STATE", "AUCTION_STATE"),
            New System.Data.Common.DataColumnMapping("AUCTION_TIME", "AUCTION_TIME"),
            New System.Data.Common.DataColumnMapping("AUCTION_ZIP", "AUCTION_ZIP"),
            New System.Data.Common.DataColumnMapping("COMPANY_FAX", "COMPANY_FAX"),
            New System.Data.Common.DataColumnMapping("COMPANY_NAME", "COMPANY_NAME"),
            New System.Data.Common.DataColumnMapping("COMPANY_PHONE", "COMPANY_PHONE"),
            New System.Data.Common.DataColumnMapping("FINANCE_CHARGE", "FINANCE_CHARGE"),
            New System.Data.Common.DataColumnMapping("LATE_FEE", "LATE_FEE"),
            New System.Data.Common.DataColumnMapping("MAILING_ADDRESS", "MAILING_ADDRESS"),
            New System.Data.Common.DataColumnMapping("MAILING_CITY", "MAILING_CITY"),
            New System.Data.Common.DataColumnMapping("MAILING_STATE", "MAILING_STATE"),
            New System.Data.Common.DataColumnMapping("MAILING_ZIP", "MAILING_ZIP"),
            New System.Data.Common.DataColumnMapping("MILEAGE_RATE", "MILEAGE_RATE"),
            New System.Data.Common.DataColumnMapping("RTTO", "RTTO"),
            New System.Data.Common.DataColumnMapping("STREET_ADDRESS", "STREET_ADDRESS"),
            New System.Data.Common.DataColumnMapping("STREET_CITY", "STREET_CITY"),
            New System.Data.Common.DataColumnMapping("STREET_STATE", "STREET_STATE"),
            New System.Data.Common.DataColumnMapping("STREET_ZIP", "STREET_ZIP"),
            New System.Data.Common.DataColumnMapping("TAX_ID", "TAX_ID"),
            New System.Data.Common.DataColumnMapping("TAX_RATE", "TAX_RATE"),
            New System.Data.Common.DataColumnMapping("BASE_RATE", "BASE_RATE"),
            New System.Data.Common.DataColumnMapping("AUTHORIZED_AGENT", "AUTHORIZED_AGENT"),
            New System.Data.Common.DataColumnMapping("COMPANY_COUNTY", "COMPANY_COUNTY"),
            New System.Data.Common.DataColumnMapping("COMPANY_STATE", "COMPANY_STATE"),
            New System.Data.Common.DataColumnMapping("SECURITY_PWD_RESET", "SECURITY_PWD_RESET"),
            New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_TIME", "SECURITY_PWD_LIMIT_TIME"),
            New System.Data.Common.DataColumnMapping("SECURITY_PWD_LIMIT_QTY", "SECURITY_PWD_LIMIT_QTY"),
            New System.Data.Common.DataColumnMapping("SECURITY_PWD_MINIMUM", "SECURITY_PWD_MINIMUM"),
            New System.Data.Common.DataColumnMapping("SECURITY_PWD_STRONG", "SECURITY_PWD_STRONG")})})
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (COMPANY_NAME = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"),
            New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"),
            New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"),
            New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"),
            New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"),
            New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"),
            New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"),
            New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"),
            New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"),
            New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"),
            New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"),
            New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"),
            New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"),
            New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"),
            New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"),
            New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"),
            New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME"),
            New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"),
            New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"),
            New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"),
            New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"),
            New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "FINANCE_CHARGE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "LATE_FEE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"),
            New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"),
            New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"),
            New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "MILEAGE_RATE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"),
            New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"),
            New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"),
            New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"),
            New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"),
            New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"),
            New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "TAX_RATE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "BASE_RATE", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"),
            New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"),
            New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 3, "COMPANY_STATE"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_RESET", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_RESET"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_TIME", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_TIME"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_LIMIT_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_LIMIT_QTY"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_MINIMUM", System.Data.OleDb.OleDbType.[Integer], 0, "SECURITY_PWD_MINIMUM"),
            New System.Data.OleDb.OleDbParameter("SECURITY_PWD_STRONG", System.Data.OleDb.OleDbType.[Boolean], 2, "SECURITY_PWD_STRONG"),
            New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT        PWD_HISTORY_ID, PWD_HISTORY_DATE, PWD_HISTORY_ALIAS, PWD_HISTORY_PASSWORD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_PWD_HISTORY"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_PWD_HISTORY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         (PWD_HISTORY_DATE, PWD_HISTORY_ALIAS, PWD_HISTORY_PASSWORD)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("PWD_HISTORY_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "PWD_HISTORY_DATE"),
            New System.Data.OleDb.OleDbParameter("PWD_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "PWD_HISTORY_ALIAS"),
            New System.Data.OleDb.OleDbParameter("PWD_HISTORY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "PWD_HISTORY_PASSWORD")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE       tbl_PWD_HISTORY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                PWD_HISTORY_DATE = ?, PWD_HISTORY_ALIAS = ?, PWD_HISTORY_PASSWORD = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PWD_HISTORY_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("PWD_HISTORY_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "PWD_HISTORY_DATE"),
            New System.Data.OleDb.OleDbParameter("PWD_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "PWD_HISTORY_ALIAS"),
            New System.Data.OleDb.OleDbParameter("PWD_HISTORY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "PWD_HISTORY_PASSWORD"),
            New System.Data.OleDb.OleDbParameter("Original_PWD_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PWD_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_PWD_HISTORY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (PWD_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PWD_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PWD_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DA_tbl_PWD_HISTORY
        '
        Me.DA_tbl_PWD_HISTORY.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_PWD_HISTORY.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_PWD_HISTORY.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_PWD_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PWD_HISTORY", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("PWD_HISTORY_ID", "PWD_HISTORY_ID"),
            New System.Data.Common.DataColumnMapping("PWD_HISTORY_DATE", "PWD_HISTORY_DATE"),
            New System.Data.Common.DataColumnMapping("PWD_HISTORY_ALIAS", "PWD_HISTORY_ALIAS"),
            New System.Data.Common.DataColumnMapping("PWD_HISTORY_PASSWORD", "PWD_HISTORY_PASSWORD")})})
        Me.DA_tbl_PWD_HISTORY.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'DS_tbl_PWD_HISTORY1
        '
        Me.DS_tbl_PWD_HISTORY1.DataSetName = "DS_tbl_PWD_HISTORY"
        Me.DS_tbl_PWD_HISTORY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbCommand5
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbCommand6
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbCommand7
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"),
            New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"),
            New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"),
            New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"),
            New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"),
            New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"),
            New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"),
            New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"),
            New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"),
            New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"),
            New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "DELETE FROM tbl_SECLOG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (SECLOG_ID = ?)"
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "INSERT INTO tbl_SECLOG (SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"),
            New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"),
            New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"),
            New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"),
            New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"),
            New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FROM tbl_SECLOG"
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"),
            New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"),
            New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"),
            New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"),
            New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"),
            New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"),
            New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"),
            New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SecurityPasswordReset
        '
        Me.AcceptButton = Me.btnApply
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(192, 169)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SecurityPasswordReset"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_PWD_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
