Partial Class SecurityDelete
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
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblSECAlias As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECFinancial As System.Windows.Forms.Label
    Friend WithEvents lblSECFirst As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECImpoundEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECLast As System.Windows.Forms.Label
    Friend WithEvents lblSECPassword As System.Windows.Forms.Label
    Friend WithEvents lblSECPrint As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECActivate As System.Windows.Forms.Label
    Friend WithEvents lblSECTransportAdd As System.Windows.Forms.Label
    Friend WithEvents lblChargeDescription As System.Windows.Forms.Label
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblSECSecurity As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_SECURITY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECURITY1 As TowAdmin.DS_tbl_SECURITY
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecurityDelete))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_tbl_SECURITY = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.lblSECAlias = New System.Windows.Forms.Label
        Me.DS_tbl_SECURITY1 = New TowAdmin.DS_tbl_SECURITY
        Me.lblSECConfigAdd = New System.Windows.Forms.Label
        Me.lblSECConfigDelete = New System.Windows.Forms.Label
        Me.lblSECConfigEdit = New System.Windows.Forms.Label
        Me.lblSECDispatchAdd = New System.Windows.Forms.Label
        Me.lblSECDispatchDelete = New System.Windows.Forms.Label
        Me.lblSECDispatchEdit = New System.Windows.Forms.Label
        Me.lblSECFinancial = New System.Windows.Forms.Label
        Me.lblSECFirst = New System.Windows.Forms.Label
        Me.lblSECImpoundAdd = New System.Windows.Forms.Label
        Me.lblSECImpoundDelete = New System.Windows.Forms.Label
        Me.lblSECImpoundEdit = New System.Windows.Forms.Label
        Me.lblSECLast = New System.Windows.Forms.Label
        Me.lblSECPassword = New System.Windows.Forms.Label
        Me.lblSECPrint = New System.Windows.Forms.Label
        Me.lblSECTransportAdd = New System.Windows.Forms.Label
        Me.lblSECTransportDelete = New System.Windows.Forms.Label
        Me.lblSECTransportEdit = New System.Windows.Forms.Label
        Me.lblSECActivate = New System.Windows.Forms.Label
        Me.lblChargeDescription = New System.Windows.Forms.Label
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnYes = New System.Windows.Forms.Button
        Me.lblProceed = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.lblSECSecurity = New System.Windows.Forms.Label
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.DA_tbl_SECURITY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECURITY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECURITY_ACTIVATE", "SECURITY_ACTIVATE"), New System.Data.Common.DataColumnMapping("SECURITY_ALIAS", "SECURITY_ALIAS"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_ADD", "SECURITY_CONFIGURATION_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_DELETE", "SECURITY_CONFIGURATION_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_CONFIGURATION_EDIT", "SECURITY_CONFIGURATION_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_ADD", "SECURITY_DISPATCH_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_DELETE", "SECURITY_DISPATCH_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_DISPATCH_EDIT", "SECURITY_DISPATCH_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_FINANCIAL", "SECURITY_FINANCIAL"), New System.Data.Common.DataColumnMapping("SECURITY_FIRST", "SECURITY_FIRST"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_ADD", "SECURITY_IMPOUND_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_DELETE", "SECURITY_IMPOUND_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_IMPOUND_EDIT", "SECURITY_IMPOUND_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_LAST", "SECURITY_LAST"), New System.Data.Common.DataColumnMapping("SECURITY_PASSWORD", "SECURITY_PASSWORD"), New System.Data.Common.DataColumnMapping("SECURITY_PRINT", "SECURITY_PRINT"), New System.Data.Common.DataColumnMapping("SECURITY_SECURITY", "SECURITY_SECURITY"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_ADD", "SECURITY_TRANSPORT_ADD"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_DELETE", "SECURITY_TRANSPORT_DELETE"), New System.Data.Common.DataColumnMapping("SECURITY_TRANSPORT_EDIT", "SECURITY_TRANSPORT_EDIT"), New System.Data.Common.DataColumnMapping("SECURITY_ADVANCED", "SECURITY_ADVANCED"), New System.Data.Common.DataColumnMapping("SECURITY_LEVEL", "SECURITY_LEVEL")})})
        Me.DA_tbl_SECURITY.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_SECURITY WHERE (SECURITY_ALIAS = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECURITY_ACTIVATE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_ACTIVATE"), New System.Data.OleDb.OleDbParameter("SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_ALIAS"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_CONFIGURATION_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_CONFIGURATION_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_CONFIGURATION_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_CONFIGURATION_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_DISPATCH_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_DISPATCH_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_DISPATCH_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_DISPATCH_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_FINANCIAL", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_FINANCIAL"), New System.Data.OleDb.OleDbParameter("SECURITY_FIRST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_FIRST"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_IMPOUND_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_IMPOUND_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_IMPOUND_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_IMPOUND_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_LAST", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LAST"), New System.Data.OleDb.OleDbParameter("SECURITY_PASSWORD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_PASSWORD"), New System.Data.OleDb.OleDbParameter("SECURITY_PRINT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_PRINT"), New System.Data.OleDb.OleDbParameter("SECURITY_SECURITY", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_SECURITY"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_ADD", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_TRANSPORT_ADD"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_DELETE", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_TRANSPORT_DELETE"), New System.Data.OleDb.OleDbParameter("SECURITY_TRANSPORT_EDIT", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_TRANSPORT_EDIT"), New System.Data.OleDb.OleDbParameter("SECURITY_ADVANCED", System.Data.OleDb.OleDbType.Boolean, 2, "SECURITY_ADVANCED"), New System.Data.OleDb.OleDbParameter("SECURITY_LEVEL", System.Data.OleDb.OleDbType.VarWChar, 255, "SECURITY_LEVEL"), New System.Data.OleDb.OleDbParameter("Original_SECURITY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECURITY_ALIAS", System.Data.DataRowVersion.Original, Nothing)})
        '
        'lblSECAlias
        '
        Me.lblSECAlias.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ALIAS", True))
        Me.lblSECAlias.Location = New System.Drawing.Point(20, 20)
        Me.lblSECAlias.Name = "lblSECAlias"
        Me.lblSECAlias.Size = New System.Drawing.Size(0, 0)
        Me.lblSECAlias.TabIndex = 0
        Me.lblSECAlias.Text = "lblSECAlias"
        '
        'DS_tbl_SECURITY1
        '
        Me.DS_tbl_SECURITY1.DataSetName = "DS_tbl_SECURITY"
        Me.DS_tbl_SECURITY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECURITY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblSECConfigAdd
        '
        Me.lblSECConfigAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_ADD", True))
        Me.lblSECConfigAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigAdd.Name = "lblSECConfigAdd"
        Me.lblSECConfigAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigAdd.TabIndex = 1
        Me.lblSECConfigAdd.Text = "lblSECConfigAdd"
        '
        'lblSECConfigDelete
        '
        Me.lblSECConfigDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_DELETE", True))
        Me.lblSECConfigDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigDelete.Name = "lblSECConfigDelete"
        Me.lblSECConfigDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigDelete.TabIndex = 2
        Me.lblSECConfigDelete.Text = "lblSECConfigDelete"
        '
        'lblSECConfigEdit
        '
        Me.lblSECConfigEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_CONFIGURATION_EDIT", True))
        Me.lblSECConfigEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECConfigEdit.Name = "lblSECConfigEdit"
        Me.lblSECConfigEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECConfigEdit.TabIndex = 3
        Me.lblSECConfigEdit.Text = "lblSECConfigEdit"
        '
        'lblSECDispatchAdd
        '
        Me.lblSECDispatchAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_ADD", True))
        Me.lblSECDispatchAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchAdd.Name = "lblSECDispatchAdd"
        Me.lblSECDispatchAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchAdd.TabIndex = 4
        Me.lblSECDispatchAdd.Text = "lblSECDispatchAdd"
        '
        'lblSECDispatchDelete
        '
        Me.lblSECDispatchDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_DELETE", True))
        Me.lblSECDispatchDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchDelete.Name = "lblSECDispatchDelete"
        Me.lblSECDispatchDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchDelete.TabIndex = 5
        Me.lblSECDispatchDelete.Text = "lblSECDispatchDelete"
        '
        'lblSECDispatchEdit
        '
        Me.lblSECDispatchEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_DISPATCH_EDIT", True))
        Me.lblSECDispatchEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECDispatchEdit.Name = "lblSECDispatchEdit"
        Me.lblSECDispatchEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECDispatchEdit.TabIndex = 6
        Me.lblSECDispatchEdit.Text = "lblSECDispatchEdit"
        '
        'lblSECFinancial
        '
        Me.lblSECFinancial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_FINANCIAL", True))
        Me.lblSECFinancial.Location = New System.Drawing.Point(20, 20)
        Me.lblSECFinancial.Name = "lblSECFinancial"
        Me.lblSECFinancial.Size = New System.Drawing.Size(0, 0)
        Me.lblSECFinancial.TabIndex = 7
        Me.lblSECFinancial.Text = "lblSECFinancial"
        '
        'lblSECFirst
        '
        Me.lblSECFirst.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_FIRST", True))
        Me.lblSECFirst.Location = New System.Drawing.Point(20, 20)
        Me.lblSECFirst.Name = "lblSECFirst"
        Me.lblSECFirst.Size = New System.Drawing.Size(0, 0)
        Me.lblSECFirst.TabIndex = 8
        Me.lblSECFirst.Text = "lblSECFirst"
        '
        'lblSECImpoundAdd
        '
        Me.lblSECImpoundAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_ADD", True))
        Me.lblSECImpoundAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundAdd.Name = "lblSECImpoundAdd"
        Me.lblSECImpoundAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundAdd.TabIndex = 9
        Me.lblSECImpoundAdd.Text = "lblSECImpoundAdd"
        '
        'lblSECImpoundDelete
        '
        Me.lblSECImpoundDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_DELETE", True))
        Me.lblSECImpoundDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundDelete.Name = "lblSECImpoundDelete"
        Me.lblSECImpoundDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundDelete.TabIndex = 10
        Me.lblSECImpoundDelete.Text = "lblSECImpoundDelete"
        '
        'lblSECImpoundEdit
        '
        Me.lblSECImpoundEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_IMPOUND_EDIT", True))
        Me.lblSECImpoundEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECImpoundEdit.Name = "lblSECImpoundEdit"
        Me.lblSECImpoundEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECImpoundEdit.TabIndex = 11
        Me.lblSECImpoundEdit.Text = "lblSECImpoundEdit"
        '
        'lblSECLast
        '
        Me.lblSECLast.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_LAST", True))
        Me.lblSECLast.Location = New System.Drawing.Point(20, 20)
        Me.lblSECLast.Name = "lblSECLast"
        Me.lblSECLast.Size = New System.Drawing.Size(0, 0)
        Me.lblSECLast.TabIndex = 12
        Me.lblSECLast.Text = "lblSECLast"
        '
        'lblSECPassword
        '
        Me.lblSECPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_PASSWORD", True))
        Me.lblSECPassword.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPassword.Name = "lblSECPassword"
        Me.lblSECPassword.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPassword.TabIndex = 13
        Me.lblSECPassword.Text = "lblSECPassword"
        '
        'lblSECPrint
        '
        Me.lblSECPrint.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_PRINT", True))
        Me.lblSECPrint.Location = New System.Drawing.Point(20, 20)
        Me.lblSECPrint.Name = "lblSECPrint"
        Me.lblSECPrint.Size = New System.Drawing.Size(0, 0)
        Me.lblSECPrint.TabIndex = 14
        Me.lblSECPrint.Text = "lblSECPrint"
        '
        'lblSECTransportAdd
        '
        Me.lblSECTransportAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_ADD", True))
        Me.lblSECTransportAdd.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportAdd.Name = "lblSECTransportAdd"
        Me.lblSECTransportAdd.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportAdd.TabIndex = 15
        Me.lblSECTransportAdd.Text = "lblSECTransportAdd"
        '
        'lblSECTransportDelete
        '
        Me.lblSECTransportDelete.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_DELETE", True))
        Me.lblSECTransportDelete.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportDelete.Name = "lblSECTransportDelete"
        Me.lblSECTransportDelete.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportDelete.TabIndex = 16
        Me.lblSECTransportDelete.Text = "lblSECTransportDelete"
        '
        'lblSECTransportEdit
        '
        Me.lblSECTransportEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_TRANSPORT_EDIT", True))
        Me.lblSECTransportEdit.Location = New System.Drawing.Point(20, 20)
        Me.lblSECTransportEdit.Name = "lblSECTransportEdit"
        Me.lblSECTransportEdit.Size = New System.Drawing.Size(0, 0)
        Me.lblSECTransportEdit.TabIndex = 17
        Me.lblSECTransportEdit.Text = "lblSECTransportEdit"
        '
        'lblSECActivate
        '
        Me.lblSECActivate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_ACTIVATE", True))
        Me.lblSECActivate.Location = New System.Drawing.Point(20, 20)
        Me.lblSECActivate.Name = "lblSECActivate"
        Me.lblSECActivate.Size = New System.Drawing.Size(0, 0)
        Me.lblSECActivate.TabIndex = 21
        Me.lblSECActivate.Text = "lblSECActivate"
        '
        'lblChargeDescription
        '
        Me.lblChargeDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblChargeDescription.ForeColor = System.Drawing.Color.Navy
        Me.lblChargeDescription.Location = New System.Drawing.Point(12, 31)
        Me.lblChargeDescription.Name = "lblChargeDescription"
        Me.lblChargeDescription.Size = New System.Drawing.Size(304, 48)
        Me.lblChargeDescription.TabIndex = 26
        Me.lblChargeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 22
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 23
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(12, 85)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(304, 32)
        Me.lblProceed.TabIndex = 25
        Me.lblProceed.Text = "ARE YOU SURE YOU WANT TO PROCEED WITH THIS DELETING THIS ITEM?"
        Me.lblProceed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarning.Location = New System.Drawing.Point(12, 9)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(304, 16)
        Me.lblWarning.TabIndex = 24
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS USER:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSECSecurity
        '
        Me.lblSECSecurity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_SECURITY1, "tbl_SECURITY.SECURITY_SECURITY", True))
        Me.lblSECSecurity.Location = New System.Drawing.Point(20, 20)
        Me.lblSECSecurity.Name = "lblSECSecurity"
        Me.lblSECSecurity.Size = New System.Drawing.Size(0, 0)
        Me.lblSECSecurity.TabIndex = 27
        Me.lblSECSecurity.Text = "lblSECSecurity"
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_SECLOG WHERE ((SECLOG_ID = ?))"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_SECLOG (SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, " & _
            "SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEA" & _
            "R) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.Boolean, 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECL" & _
            "OG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FR" & _
            "OM tbl_SECLOG"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG" & _
            "_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_ROWID = ?, SECLOG_TABLE = ?, SECLOG_D" & _
            "ID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.Boolean, 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SecurityDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.lblSECSecurity)
        Me.Controls.Add(Me.lblChargeDescription)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblSECActivate)
        Me.Controls.Add(Me.lblSECTransportEdit)
        Me.Controls.Add(Me.lblSECTransportDelete)
        Me.Controls.Add(Me.lblSECTransportAdd)
        Me.Controls.Add(Me.lblSECPrint)
        Me.Controls.Add(Me.lblSECPassword)
        Me.Controls.Add(Me.lblSECLast)
        Me.Controls.Add(Me.lblSECImpoundEdit)
        Me.Controls.Add(Me.lblSECImpoundDelete)
        Me.Controls.Add(Me.lblSECImpoundAdd)
        Me.Controls.Add(Me.lblSECFirst)
        Me.Controls.Add(Me.lblSECFinancial)
        Me.Controls.Add(Me.lblSECDispatchEdit)
        Me.Controls.Add(Me.lblSECDispatchDelete)
        Me.Controls.Add(Me.lblSECDispatchAdd)
        Me.Controls.Add(Me.lblSECConfigEdit)
        Me.Controls.Add(Me.lblSECConfigDelete)
        Me.Controls.Add(Me.lblSECConfigAdd)
        Me.Controls.Add(Me.lblSECAlias)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SecurityDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete User Account"
        Me.ControlBox = False
        CType(Me.DS_tbl_SECURITY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
