<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportCodeConfig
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
    Friend WithEvents DA_tbl_REPORT_CODES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_REPORT_CODES1 As TowAdmin.DS_tbl_REPORT_CODES
    Friend WithEvents DS_tbl_REPORT_CODES2 As TowAdmin.DS_tbl_REPORT_CODES
    Friend WithEvents DS_tbl_REPORT_CODES3 As TowAdmin.DS_tbl_REPORT_CODES

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TC_Main As System.Windows.Forms.TabControl
    Friend WithEvents TP_AccountRef As System.Windows.Forms.TabPage
    Friend WithEvents TP_ReasonCode As System.Windows.Forms.TabPage
    Friend WithEvents TP_PDCode As System.Windows.Forms.TabPage
    Friend WithEvents ARClvwCodeView As System.Windows.Forms.ListView
    Friend WithEvents ARCbtnAdd As System.Windows.Forms.Button
    Friend WithEvents ARCbtnEdit As System.Windows.Forms.Button
    Friend WithEvents ARCbtnDelete As System.Windows.Forms.Button
    Friend WithEvents ARCcolCodeID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ARCcolCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents ARCcolDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents DRCbtnDelete As System.Windows.Forms.Button
    Friend WithEvents DRCbtnEdit As System.Windows.Forms.Button
    Friend WithEvents DRCbtnAdd As System.Windows.Forms.Button
    Friend WithEvents DRClvwCodeView As System.Windows.Forms.ListView
    Friend WithEvents DRCcolCodeID As System.Windows.Forms.ColumnHeader
    Friend WithEvents DRCcolCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents DRCcolDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents PDCbtnDelete As System.Windows.Forms.Button
    Friend WithEvents PDCbtnEdit As System.Windows.Forms.Button
    Friend WithEvents PDCbtnAdd As System.Windows.Forms.Button
    Friend WithEvents PDClvwCodeView As System.Windows.Forms.ListView
    Friend WithEvents PDCcolCodeID As System.Windows.Forms.ColumnHeader
    Friend WithEvents PDCcolCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents PDCcolDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkShowInactive As System.Windows.Forms.CheckBox
    Friend WithEvents TP_Commission As System.Windows.Forms.TabPage
    Friend WithEvents CCRbtnCommissionDelete As System.Windows.Forms.Button
    Friend WithEvents CCRbtnCommissionEdit As System.Windows.Forms.Button
    Friend WithEvents CCRbtnCommissionAdd As System.Windows.Forms.Button
    Friend WithEvents CCRlvwCommission As System.Windows.Forms.ListView
    Friend WithEvents CCRcolID As System.Windows.Forms.ColumnHeader
    Friend WithEvents CCRcolRateAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents CCRcolDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents DA_tbl_COMMISSION_RATE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMMISSION_RATE1 As TowAdmin.DS_tbl_COMMISSION_RATE
    Friend WithEvents TP_WriteOff As System.Windows.Forms.TabPage
    Friend WithEvents LWObtnDelete As System.Windows.Forms.Button
    Friend WithEvents LWObtnEdit As System.Windows.Forms.Button
    Friend WithEvents LWObtnAdd As System.Windows.Forms.Button
    Friend WithEvents LWOlvwCodeView As System.Windows.Forms.ListView
    Friend WithEvents DS_tbl_REPORT_CODES4 As TowAdmin.DS_tbl_REPORT_CODES
    Friend WithEvents LWOcolCodeID As System.Windows.Forms.ColumnHeader
    Friend WithEvents LWOcolCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents LWOcolDescription As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportCodeConfig))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_REPORT_CODES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_REPORT_CODES1 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.DS_tbl_REPORT_CODES2 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.DS_tbl_REPORT_CODES3 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.TC_Main = New System.Windows.Forms.TabControl()
        Me.TP_AccountRef = New System.Windows.Forms.TabPage()
        Me.ARCbtnDelete = New System.Windows.Forms.Button()
        Me.ARCbtnEdit = New System.Windows.Forms.Button()
        Me.ARCbtnAdd = New System.Windows.Forms.Button()
        Me.ARClvwCodeView = New System.Windows.Forms.ListView()
        Me.ARCcolCodeID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ARCcolCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ARCcolDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_ReasonCode = New System.Windows.Forms.TabPage()
        Me.DRCbtnDelete = New System.Windows.Forms.Button()
        Me.DRCbtnEdit = New System.Windows.Forms.Button()
        Me.DRCbtnAdd = New System.Windows.Forms.Button()
        Me.DRClvwCodeView = New System.Windows.Forms.ListView()
        Me.DRCcolCodeID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DRCcolCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DRCcolDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_PDCode = New System.Windows.Forms.TabPage()
        Me.PDCbtnDelete = New System.Windows.Forms.Button()
        Me.PDCbtnEdit = New System.Windows.Forms.Button()
        Me.PDCbtnAdd = New System.Windows.Forms.Button()
        Me.PDClvwCodeView = New System.Windows.Forms.ListView()
        Me.PDCcolCodeID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PDCcolCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PDCcolDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_Commission = New System.Windows.Forms.TabPage()
        Me.CCRbtnCommissionDelete = New System.Windows.Forms.Button()
        Me.CCRbtnCommissionEdit = New System.Windows.Forms.Button()
        Me.CCRbtnCommissionAdd = New System.Windows.Forms.Button()
        Me.CCRlvwCommission = New System.Windows.Forms.ListView()
        Me.CCRcolID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CCRcolRateAmount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CCRcolDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TP_WriteOff = New System.Windows.Forms.TabPage()
        Me.LWObtnDelete = New System.Windows.Forms.Button()
        Me.LWObtnEdit = New System.Windows.Forms.Button()
        Me.LWObtnAdd = New System.Windows.Forms.Button()
        Me.LWOlvwCodeView = New System.Windows.Forms.ListView()
        Me.LWOcolCodeID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LWOcolCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LWOcolDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkShowInactive = New System.Windows.Forms.CheckBox()
        Me.DA_tbl_COMMISSION_RATE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMMISSION_RATE1 = New TowAdmin.DS_tbl_COMMISSION_RATE()
        Me.DS_tbl_REPORT_CODES4 = New TowAdmin.DS_tbl_REPORT_CODES()
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_REPORT_CODES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_REPORT_CODES3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Main.SuspendLayout()
        Me.TP_AccountRef.SuspendLayout()
        Me.TP_ReasonCode.SuspendLayout()
        Me.TP_PDCode.SuspendLayout()
        Me.TP_Commission.SuspendLayout()
        Me.TP_WriteOff.SuspendLayout()
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_REPORT_CODES4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_REPORT_CODES
        '
        Me.DA_tbl_REPORT_CODES.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_REPORT_CODES.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_REPORT_CODES.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_REPORT_CODES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_REPORT_CODES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("REPORT_CODES_CODE", "REPORT_CODES_CODE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_DESCRIPTION", "REPORT_CODES_DESCRIPTION"), New System.Data.Common.DataColumnMapping("REPORT_CODES_ID", "REPORT_CODES_ID"), New System.Data.Common.DataColumnMapping("REPORT_CODES_INACTIVE", "REPORT_CODES_INACTIVE"), New System.Data.Common.DataColumnMapping("REPORT_CODES_TYPE", "REPORT_CODES_TYPE")})})
        Me.DA_tbl_REPORT_CODES.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_REPORT_CODES(REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_" & _
        "CODES_INACTIVE, REPORT_CODES_TYPE) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES" & _
        "_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_REPORT_CODES SET REPORT_CODES_CODE = ?, REPORT_CODES_DESCRIPTION = ?, " & _
        "REPORT_CODES_INACTIVE = ?, REPORT_CODES_TYPE = ? WHERE (REPORT_CODES_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("REPORT_CODES_CODE", System.Data.OleDb.OleDbType.VarWChar, 25, "REPORT_CODES_CODE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "REPORT_CODES_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "REPORT_CODES_INACTIVE"), New System.Data.OleDb.OleDbParameter("REPORT_CODES_TYPE", System.Data.OleDb.OleDbType.[Integer], 0, "REPORT_CODES_TYPE"), New System.Data.OleDb.OleDbParameter("Original_REPORT_CODES_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REPORT_CODES_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_REPORT_CODES1
        '
        Me.DS_tbl_REPORT_CODES1.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_REPORT_CODES2
        '
        Me.DS_tbl_REPORT_CODES2.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_REPORT_CODES3
        '
        Me.DS_tbl_REPORT_CODES3.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TC_Main
        '
        Me.TC_Main.Controls.Add(Me.TP_AccountRef)
        Me.TC_Main.Controls.Add(Me.TP_ReasonCode)
        Me.TC_Main.Controls.Add(Me.TP_PDCode)
        Me.TC_Main.Controls.Add(Me.TP_Commission)
        Me.TC_Main.Controls.Add(Me.TP_WriteOff)
        Me.TC_Main.Dock = System.Windows.Forms.DockStyle.Top
        Me.TC_Main.Location = New System.Drawing.Point(0, 0)
        Me.TC_Main.Name = "TC_Main"
        Me.TC_Main.SelectedIndex = 0
        Me.TC_Main.Size = New System.Drawing.Size(642, 288)
        Me.TC_Main.TabIndex = 0
        '
        'TP_AccountRef
        '
        Me.TP_AccountRef.Controls.Add(Me.ARCbtnDelete)
        Me.TP_AccountRef.Controls.Add(Me.ARCbtnEdit)
        Me.TP_AccountRef.Controls.Add(Me.ARCbtnAdd)
        Me.TP_AccountRef.Controls.Add(Me.ARClvwCodeView)
        Me.TP_AccountRef.Location = New System.Drawing.Point(4, 22)
        Me.TP_AccountRef.Name = "TP_AccountRef"
        Me.TP_AccountRef.Size = New System.Drawing.Size(634, 262)
        Me.TP_AccountRef.TabIndex = 0
        Me.TP_AccountRef.Text = "Account Reference Codes"
        '
        'ARCbtnDelete
        '
        Me.ARCbtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ARCbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.ARCbtnDelete.Image = CType(resources.GetObject("ARCbtnDelete.Image"), System.Drawing.Image)
        Me.ARCbtnDelete.Location = New System.Drawing.Point(8, 230)
        Me.ARCbtnDelete.Name = "ARCbtnDelete"
        Me.ARCbtnDelete.Size = New System.Drawing.Size(80, 26)
        Me.ARCbtnDelete.TabIndex = 4
        Me.ARCbtnDelete.Text = "Remove"
        Me.ARCbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ARCbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ARCbtnEdit
        '
        Me.ARCbtnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ARCbtnEdit.ForeColor = System.Drawing.Color.Navy
        Me.ARCbtnEdit.Image = CType(resources.GetObject("ARCbtnEdit.Image"), System.Drawing.Image)
        Me.ARCbtnEdit.Location = New System.Drawing.Point(470, 230)
        Me.ARCbtnEdit.Name = "ARCbtnEdit"
        Me.ARCbtnEdit.Size = New System.Drawing.Size(75, 26)
        Me.ARCbtnEdit.TabIndex = 3
        Me.ARCbtnEdit.Text = "Edit"
        Me.ARCbtnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ARCbtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ARCbtnAdd
        '
        Me.ARCbtnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ARCbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.ARCbtnAdd.Image = CType(resources.GetObject("ARCbtnAdd.Image"), System.Drawing.Image)
        Me.ARCbtnAdd.Location = New System.Drawing.Point(551, 230)
        Me.ARCbtnAdd.Name = "ARCbtnAdd"
        Me.ARCbtnAdd.Size = New System.Drawing.Size(75, 26)
        Me.ARCbtnAdd.TabIndex = 2
        Me.ARCbtnAdd.Text = "Add"
        Me.ARCbtnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ARCbtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ARClvwCodeView
        '
        Me.ARClvwCodeView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ARCcolCodeID, Me.ARCcolCode, Me.ARCcolDescription})
        Me.ARClvwCodeView.Dock = System.Windows.Forms.DockStyle.Top
        Me.ARClvwCodeView.FullRowSelect = True
        Me.ARClvwCodeView.GridLines = True
        Me.ARClvwCodeView.Location = New System.Drawing.Point(0, 0)
        Me.ARClvwCodeView.Name = "ARClvwCodeView"
        Me.ARClvwCodeView.Size = New System.Drawing.Size(634, 224)
        Me.ARClvwCodeView.TabIndex = 0
        Me.ARClvwCodeView.UseCompatibleStateImageBehavior = False
        Me.ARClvwCodeView.View = System.Windows.Forms.View.Details
        '
        'ARCcolCodeID
        '
        Me.ARCcolCodeID.Text = "ID"
        Me.ARCcolCodeID.Width = 0
        '
        'ARCcolCode
        '
        Me.ARCcolCode.Text = "REPORT CODE NUMBER"
        Me.ARCcolCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ARCcolCode.Width = 150
        '
        'ARCcolDescription
        '
        Me.ARCcolDescription.Text = "REPORT CODE DESCRIPTION"
        Me.ARCcolDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ARCcolDescription.Width = 340
        '
        'TP_ReasonCode
        '
        Me.TP_ReasonCode.Controls.Add(Me.DRCbtnDelete)
        Me.TP_ReasonCode.Controls.Add(Me.DRCbtnEdit)
        Me.TP_ReasonCode.Controls.Add(Me.DRCbtnAdd)
        Me.TP_ReasonCode.Controls.Add(Me.DRClvwCodeView)
        Me.TP_ReasonCode.Location = New System.Drawing.Point(4, 22)
        Me.TP_ReasonCode.Name = "TP_ReasonCode"
        Me.TP_ReasonCode.Size = New System.Drawing.Size(634, 262)
        Me.TP_ReasonCode.TabIndex = 1
        Me.TP_ReasonCode.Text = "Dispatch Reason Codes"
        '
        'DRCbtnDelete
        '
        Me.DRCbtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DRCbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.DRCbtnDelete.Image = CType(resources.GetObject("DRCbtnDelete.Image"), System.Drawing.Image)
        Me.DRCbtnDelete.Location = New System.Drawing.Point(8, 230)
        Me.DRCbtnDelete.Name = "DRCbtnDelete"
        Me.DRCbtnDelete.Size = New System.Drawing.Size(80, 26)
        Me.DRCbtnDelete.TabIndex = 8
        Me.DRCbtnDelete.Text = "Remove"
        Me.DRCbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DRCbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DRCbtnEdit
        '
        Me.DRCbtnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DRCbtnEdit.ForeColor = System.Drawing.Color.Navy
        Me.DRCbtnEdit.Image = CType(resources.GetObject("DRCbtnEdit.Image"), System.Drawing.Image)
        Me.DRCbtnEdit.Location = New System.Drawing.Point(470, 230)
        Me.DRCbtnEdit.Name = "DRCbtnEdit"
        Me.DRCbtnEdit.Size = New System.Drawing.Size(75, 26)
        Me.DRCbtnEdit.TabIndex = 7
        Me.DRCbtnEdit.Text = "Edit"
        Me.DRCbtnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DRCbtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DRCbtnAdd
        '
        Me.DRCbtnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DRCbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.DRCbtnAdd.Image = CType(resources.GetObject("DRCbtnAdd.Image"), System.Drawing.Image)
        Me.DRCbtnAdd.Location = New System.Drawing.Point(551, 230)
        Me.DRCbtnAdd.Name = "DRCbtnAdd"
        Me.DRCbtnAdd.Size = New System.Drawing.Size(75, 26)
        Me.DRCbtnAdd.TabIndex = 6
        Me.DRCbtnAdd.Text = "Add"
        Me.DRCbtnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DRCbtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DRClvwCodeView
        '
        Me.DRClvwCodeView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DRCcolCodeID, Me.DRCcolCode, Me.DRCcolDescription})
        Me.DRClvwCodeView.Dock = System.Windows.Forms.DockStyle.Top
        Me.DRClvwCodeView.FullRowSelect = True
        Me.DRClvwCodeView.GridLines = True
        Me.DRClvwCodeView.Location = New System.Drawing.Point(0, 0)
        Me.DRClvwCodeView.Name = "DRClvwCodeView"
        Me.DRClvwCodeView.Size = New System.Drawing.Size(634, 224)
        Me.DRClvwCodeView.TabIndex = 5
        Me.DRClvwCodeView.UseCompatibleStateImageBehavior = False
        Me.DRClvwCodeView.View = System.Windows.Forms.View.Details
        '
        'DRCcolCodeID
        '
        Me.DRCcolCodeID.Text = "ID"
        Me.DRCcolCodeID.Width = 0
        '
        'DRCcolCode
        '
        Me.DRCcolCode.Text = "REPORT CODE NUMBER"
        Me.DRCcolCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DRCcolCode.Width = 150
        '
        'DRCcolDescription
        '
        Me.DRCcolDescription.Text = "REPORT CODE DESCRIPTION"
        Me.DRCcolDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DRCcolDescription.Width = 340
        '
        'TP_PDCode
        '
        Me.TP_PDCode.Controls.Add(Me.PDCbtnDelete)
        Me.TP_PDCode.Controls.Add(Me.PDCbtnEdit)
        Me.TP_PDCode.Controls.Add(Me.PDCbtnAdd)
        Me.TP_PDCode.Controls.Add(Me.PDClvwCodeView)
        Me.TP_PDCode.Location = New System.Drawing.Point(4, 22)
        Me.TP_PDCode.Name = "TP_PDCode"
        Me.TP_PDCode.Size = New System.Drawing.Size(634, 262)
        Me.TP_PDCode.TabIndex = 2
        Me.TP_PDCode.Text = "PD Codes"
        '
        'PDCbtnDelete
        '
        Me.PDCbtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PDCbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.PDCbtnDelete.Image = CType(resources.GetObject("PDCbtnDelete.Image"), System.Drawing.Image)
        Me.PDCbtnDelete.Location = New System.Drawing.Point(8, 230)
        Me.PDCbtnDelete.Name = "PDCbtnDelete"
        Me.PDCbtnDelete.Size = New System.Drawing.Size(80, 26)
        Me.PDCbtnDelete.TabIndex = 8
        Me.PDCbtnDelete.Text = "Remove"
        Me.PDCbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PDCbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'PDCbtnEdit
        '
        Me.PDCbtnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PDCbtnEdit.ForeColor = System.Drawing.Color.Navy
        Me.PDCbtnEdit.Image = CType(resources.GetObject("PDCbtnEdit.Image"), System.Drawing.Image)
        Me.PDCbtnEdit.Location = New System.Drawing.Point(470, 230)
        Me.PDCbtnEdit.Name = "PDCbtnEdit"
        Me.PDCbtnEdit.Size = New System.Drawing.Size(75, 26)
        Me.PDCbtnEdit.TabIndex = 7
        Me.PDCbtnEdit.Text = "Edit"
        Me.PDCbtnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PDCbtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'PDCbtnAdd
        '
        Me.PDCbtnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PDCbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.PDCbtnAdd.Image = CType(resources.GetObject("PDCbtnAdd.Image"), System.Drawing.Image)
        Me.PDCbtnAdd.Location = New System.Drawing.Point(551, 230)
        Me.PDCbtnAdd.Name = "PDCbtnAdd"
        Me.PDCbtnAdd.Size = New System.Drawing.Size(75, 26)
        Me.PDCbtnAdd.TabIndex = 6
        Me.PDCbtnAdd.Text = "Add"
        Me.PDCbtnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PDCbtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'PDClvwCodeView
        '
        Me.PDClvwCodeView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PDCcolCodeID, Me.PDCcolCode, Me.PDCcolDescription})
        Me.PDClvwCodeView.Dock = System.Windows.Forms.DockStyle.Top
        Me.PDClvwCodeView.FullRowSelect = True
        Me.PDClvwCodeView.GridLines = True
        Me.PDClvwCodeView.Location = New System.Drawing.Point(0, 0)
        Me.PDClvwCodeView.Name = "PDClvwCodeView"
        Me.PDClvwCodeView.Size = New System.Drawing.Size(634, 224)
        Me.PDClvwCodeView.TabIndex = 5
        Me.PDClvwCodeView.UseCompatibleStateImageBehavior = False
        Me.PDClvwCodeView.View = System.Windows.Forms.View.Details
        '
        'PDCcolCodeID
        '
        Me.PDCcolCodeID.Text = "ID"
        Me.PDCcolCodeID.Width = 0
        '
        'PDCcolCode
        '
        Me.PDCcolCode.Text = "REPORT CODE NUMBER"
        Me.PDCcolCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PDCcolCode.Width = 150
        '
        'PDCcolDescription
        '
        Me.PDCcolDescription.Text = "REPORT CODE DESCRIPTION"
        Me.PDCcolDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PDCcolDescription.Width = 340
        '
        'TP_Commission
        '
        Me.TP_Commission.Controls.Add(Me.CCRbtnCommissionDelete)
        Me.TP_Commission.Controls.Add(Me.CCRbtnCommissionEdit)
        Me.TP_Commission.Controls.Add(Me.CCRbtnCommissionAdd)
        Me.TP_Commission.Controls.Add(Me.CCRlvwCommission)
        Me.TP_Commission.Location = New System.Drawing.Point(4, 22)
        Me.TP_Commission.Name = "TP_Commission"
        Me.TP_Commission.Size = New System.Drawing.Size(634, 262)
        Me.TP_Commission.TabIndex = 3
        Me.TP_Commission.Text = "Custom Commission Rates"
        '
        'CCRbtnCommissionDelete
        '
        Me.CCRbtnCommissionDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CCRbtnCommissionDelete.ForeColor = System.Drawing.Color.Navy
        Me.CCRbtnCommissionDelete.Image = CType(resources.GetObject("CCRbtnCommissionDelete.Image"), System.Drawing.Image)
        Me.CCRbtnCommissionDelete.Location = New System.Drawing.Point(8, 230)
        Me.CCRbtnCommissionDelete.Name = "CCRbtnCommissionDelete"
        Me.CCRbtnCommissionDelete.Size = New System.Drawing.Size(80, 26)
        Me.CCRbtnCommissionDelete.TabIndex = 12
        Me.CCRbtnCommissionDelete.Text = "Remove"
        Me.CCRbtnCommissionDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CCRbtnCommissionDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CCRbtnCommissionEdit
        '
        Me.CCRbtnCommissionEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CCRbtnCommissionEdit.ForeColor = System.Drawing.Color.Navy
        Me.CCRbtnCommissionEdit.Image = CType(resources.GetObject("CCRbtnCommissionEdit.Image"), System.Drawing.Image)
        Me.CCRbtnCommissionEdit.Location = New System.Drawing.Point(470, 230)
        Me.CCRbtnCommissionEdit.Name = "CCRbtnCommissionEdit"
        Me.CCRbtnCommissionEdit.Size = New System.Drawing.Size(75, 26)
        Me.CCRbtnCommissionEdit.TabIndex = 11
        Me.CCRbtnCommissionEdit.Text = "Edit"
        Me.CCRbtnCommissionEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CCRbtnCommissionEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CCRbtnCommissionAdd
        '
        Me.CCRbtnCommissionAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CCRbtnCommissionAdd.ForeColor = System.Drawing.Color.Navy
        Me.CCRbtnCommissionAdd.Image = CType(resources.GetObject("CCRbtnCommissionAdd.Image"), System.Drawing.Image)
        Me.CCRbtnCommissionAdd.Location = New System.Drawing.Point(551, 230)
        Me.CCRbtnCommissionAdd.Name = "CCRbtnCommissionAdd"
        Me.CCRbtnCommissionAdd.Size = New System.Drawing.Size(75, 26)
        Me.CCRbtnCommissionAdd.TabIndex = 10
        Me.CCRbtnCommissionAdd.Text = "Add"
        Me.CCRbtnCommissionAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CCRbtnCommissionAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CCRlvwCommission
        '
        Me.CCRlvwCommission.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CCRcolID, Me.CCRcolRateAmount, Me.CCRcolDescription})
        Me.CCRlvwCommission.Dock = System.Windows.Forms.DockStyle.Top
        Me.CCRlvwCommission.FullRowSelect = True
        Me.CCRlvwCommission.GridLines = True
        Me.CCRlvwCommission.Location = New System.Drawing.Point(0, 0)
        Me.CCRlvwCommission.Name = "CCRlvwCommission"
        Me.CCRlvwCommission.Size = New System.Drawing.Size(634, 224)
        Me.CCRlvwCommission.TabIndex = 9
        Me.CCRlvwCommission.UseCompatibleStateImageBehavior = False
        Me.CCRlvwCommission.View = System.Windows.Forms.View.Details
        '
        'CCRcolID
        '
        Me.CCRcolID.Text = "ID"
        Me.CCRcolID.Width = 0
        '
        'CCRcolRateAmount
        '
        Me.CCRcolRateAmount.Text = "COMMISSION RATE"
        Me.CCRcolRateAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CCRcolRateAmount.Width = 150
        '
        'CCRcolDescription
        '
        Me.CCRcolDescription.Text = "COMMISSION RATE DESCRIPTION"
        Me.CCRcolDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CCRcolDescription.Width = 340
        '
        'TP_WriteOff
        '
        Me.TP_WriteOff.Controls.Add(Me.LWObtnDelete)
        Me.TP_WriteOff.Controls.Add(Me.LWObtnEdit)
        Me.TP_WriteOff.Controls.Add(Me.LWObtnAdd)
        Me.TP_WriteOff.Controls.Add(Me.LWOlvwCodeView)
        Me.TP_WriteOff.Location = New System.Drawing.Point(4, 22)
        Me.TP_WriteOff.Name = "TP_WriteOff"
        Me.TP_WriteOff.Size = New System.Drawing.Size(634, 262)
        Me.TP_WriteOff.TabIndex = 4
        Me.TP_WriteOff.Text = "Lien Write-Off Reasons"
        '
        'LWObtnDelete
        '
        Me.LWObtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LWObtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.LWObtnDelete.Image = CType(resources.GetObject("LWObtnDelete.Image"), System.Drawing.Image)
        Me.LWObtnDelete.Location = New System.Drawing.Point(8, 230)
        Me.LWObtnDelete.Name = "LWObtnDelete"
        Me.LWObtnDelete.Size = New System.Drawing.Size(80, 26)
        Me.LWObtnDelete.TabIndex = 8
        Me.LWObtnDelete.Text = "Remove"
        Me.LWObtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LWObtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'LWObtnEdit
        '
        Me.LWObtnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LWObtnEdit.ForeColor = System.Drawing.Color.Navy
        Me.LWObtnEdit.Image = CType(resources.GetObject("LWObtnEdit.Image"), System.Drawing.Image)
        Me.LWObtnEdit.Location = New System.Drawing.Point(470, 230)
        Me.LWObtnEdit.Name = "LWObtnEdit"
        Me.LWObtnEdit.Size = New System.Drawing.Size(75, 26)
        Me.LWObtnEdit.TabIndex = 7
        Me.LWObtnEdit.Text = "Edit"
        Me.LWObtnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LWObtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'LWObtnAdd
        '
        Me.LWObtnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LWObtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.LWObtnAdd.Image = CType(resources.GetObject("LWObtnAdd.Image"), System.Drawing.Image)
        Me.LWObtnAdd.Location = New System.Drawing.Point(551, 230)
        Me.LWObtnAdd.Name = "LWObtnAdd"
        Me.LWObtnAdd.Size = New System.Drawing.Size(75, 26)
        Me.LWObtnAdd.TabIndex = 6
        Me.LWObtnAdd.Text = "Add"
        Me.LWObtnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LWObtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'LWOlvwCodeView
        '
        Me.LWOlvwCodeView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LWOcolCodeID, Me.LWOcolCode, Me.LWOcolDescription})
        Me.LWOlvwCodeView.Dock = System.Windows.Forms.DockStyle.Top
        Me.LWOlvwCodeView.FullRowSelect = True
        Me.LWOlvwCodeView.GridLines = True
        Me.LWOlvwCodeView.Location = New System.Drawing.Point(0, 0)
        Me.LWOlvwCodeView.Name = "LWOlvwCodeView"
        Me.LWOlvwCodeView.Size = New System.Drawing.Size(634, 224)
        Me.LWOlvwCodeView.TabIndex = 5
        Me.LWOlvwCodeView.UseCompatibleStateImageBehavior = False
        Me.LWOlvwCodeView.View = System.Windows.Forms.View.Details
        '
        'LWOcolCodeID
        '
        Me.LWOcolCodeID.Text = "ID"
        Me.LWOcolCodeID.Width = 0
        '
        'LWOcolCode
        '
        Me.LWOcolCode.Text = "WRITE-OFF ID"
        Me.LWOcolCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LWOcolCode.Width = 150
        '
        'LWOcolDescription
        '
        Me.LWOcolDescription.Text = "WRITE-OFF DESCRIPTION"
        Me.LWOcolDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LWOcolDescription.Width = 340
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ForeColor = System.Drawing.Color.Navy
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(555, 294)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = " Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkShowInactive
        '
        Me.chkShowInactive.Location = New System.Drawing.Point(8, 296)
        Me.chkShowInactive.Name = "chkShowInactive"
        Me.chkShowInactive.Size = New System.Drawing.Size(104, 24)
        Me.chkShowInactive.TabIndex = 3
        Me.chkShowInactive.Text = "Show Inactive"
        '
        'DA_tbl_COMMISSION_RATE
        '
        Me.DA_tbl_COMMISSION_RATE.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_COMMISSION_RATE.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_COMMISSION_RATE.SelectCommand = Me.OleDbSelectCommand2
        Me.DA_tbl_COMMISSION_RATE.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_COMMISSION_RATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("COMMISSION_RATE_DESCRIPTION", "COMMISSION_RATE_DESCRIPTION"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_ID", "COMMISSION_RATE_ID"), New System.Data.Common.DataColumnMapping("COMMISSION_RATE_RATE", "COMMISSION_RATE_RATE")})})
        Me.DA_tbl_COMMISSION_RATE.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tbl_COMMISSION_RATE WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tbl_COMMISSION_RATE(COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_RATE" & _
        ") VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT COMMISSION_RATE_DESCRIPTION, COMMISSION_RATE_ID, COMMISSION_RATE_RATE FRO" & _
        "M tbl_COMMISSION_RATE"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tbl_COMMISSION_RATE SET COMMISSION_RATE_DESCRIPTION = ?, COMMISSION_RATE_R" & _
        "ATE = ? WHERE (COMMISSION_RATE_ID = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "COMMISSION_RATE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("COMMISSION_RATE_RATE", System.Data.OleDb.OleDbType.[Double], 0, "COMMISSION_RATE_RATE"), New System.Data.OleDb.OleDbParameter("Original_COMMISSION_RATE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMMISSION_RATE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_COMMISSION_RATE1
        '
        Me.DS_tbl_COMMISSION_RATE1.DataSetName = "DS_tbl_COMMISSION_RATE"
        Me.DS_tbl_COMMISSION_RATE1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_COMMISSION_RATE1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_REPORT_CODES4
        '
        Me.DS_tbl_REPORT_CODES4.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES4.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES4.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportCodeConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(642, 323)
        Me.Controls.Add(Me.chkShowInactive)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TC_Main)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportCodeConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Code Configuration and Custom Commission Rates"
        Me.ControlBox = False
        CType(Me.DS_tbl_REPORT_CODES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Main.ResumeLayout(False)
        Me.TP_AccountRef.ResumeLayout(False)
        Me.TP_ReasonCode.ResumeLayout(False)
        Me.TP_PDCode.ResumeLayout(False)
        Me.TP_Commission.ResumeLayout(False)
        Me.TP_WriteOff.ResumeLayout(False)
        CType(Me.DS_tbl_COMMISSION_RATE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_REPORT_CODES4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
