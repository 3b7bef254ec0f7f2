<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigWiz8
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigWiz8))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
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
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NULLlblComments = New System.Windows.Forms.Label()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.NULLlblFax = New System.Windows.Forms.Label()
        Me.NULLlblBillingZip = New System.Windows.Forms.Label()
        Me.NULLlblBillingState = New System.Windows.Forms.Label()
        Me.NULLlblBillingCity = New System.Windows.Forms.Label()
        Me.NULLlblBillingAddress = New System.Windows.Forms.Label()
        Me.NULLlblBillingMethod = New System.Windows.Forms.Label()
        Me.NULLlblMailingZip = New System.Windows.Forms.Label()
        Me.NULLlblMailingState = New System.Windows.Forms.Label()
        Me.NULLlblMailingCity = New System.Windows.Forms.Label()
        Me.NULLlblMailingAddress = New System.Windows.Forms.Label()
        Me.txtMileageRate = New System.Windows.Forms.TextBox()
        Me.txtBaseRate = New System.Windows.Forms.TextBox()
        Me.lblMILEAGE_RATE = New System.Windows.Forms.Label()
        Me.lblBASE_RATE = New System.Windows.Forms.Label()
        Me.lblBILLING_ADDRESS = New System.Windows.Forms.Label()
        Me.lblBILLING_CITY = New System.Windows.Forms.Label()
        Me.lblBILLING_CODE = New System.Windows.Forms.Label()
        Me.lblBILLING_NAME = New System.Windows.Forms.Label()
        Me.txtBILLING_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtBILLING_CITY = New System.Windows.Forms.TextBox()
        Me.txtBILLING_CODE = New System.Windows.Forms.TextBox()
        Me.txtBILLING_NAME = New System.Windows.Forms.TextBox()
        Me.lblBILLING_PHONE = New System.Windows.Forms.Label()
        Me.lblBILLING_STATE = New System.Windows.Forms.Label()
        Me.lblBILLING_ZIP = New System.Windows.Forms.Label()
        Me.txtBILLING_PHONE = New System.Windows.Forms.TextBox()
        Me.txtBILLING_STATE = New System.Windows.Forms.TextBox()
        Me.txtBILLING_ZIP = New System.Windows.Forms.TextBox()
        Me.lblInactiveData = New System.Windows.Forms.Label()
        Me.lblPAMNotice = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_BILLING
        '
        Me.DA_tbl_BILLING.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_BILLING.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_BILLING.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_BILLING.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_BILLING", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BILLING_ADDRESS", "BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BASE", "BILLING_BASE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ADDRESS", "BILLING_BILLING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_CITY", "BILLING_BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_STATE", "BILLING_BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_BILLING_ZIP", "BILLING_BILLING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_CITY", "BILLING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_CODE", "BILLING_CODE"), New System.Data.Common.DataColumnMapping("BILLING_COMMENTS", "BILLING_COMMENTS"), New System.Data.Common.DataColumnMapping("BILLING_FAX", "BILLING_FAX"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ADDRESS", "BILLING_MAILING_ADDRESS"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_CITY", "BILLING_MAILING_CITY"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_STATE", "BILLING_MAILING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_MAILING_ZIP", "BILLING_MAILING_ZIP"), New System.Data.Common.DataColumnMapping("BILLING_METHOD", "BILLING_METHOD"), New System.Data.Common.DataColumnMapping("BILLING_NAME", "BILLING_NAME"), New System.Data.Common.DataColumnMapping("BILLING_PHONE", "BILLING_PHONE"), New System.Data.Common.DataColumnMapping("BILLING_RATE", "BILLING_RATE"), New System.Data.Common.DataColumnMapping("BILLING_STATE", "BILLING_STATE"), New System.Data.Common.DataColumnMapping("BILLING_ZIP", "BILLING_ZIP"), New System.Data.Common.DataColumnMapping("INACTIVE", "INACTIVE"), New System.Data.Common.DataColumnMapping("BILLING_COMPANY", "BILLING_COMPANY"), New System.Data.Common.DataColumnMapping("BILLING_DISCOUNT", "BILLING_DISCOUNT"), New System.Data.Common.DataColumnMapping("BILLING_DROP_RATE", "BILLING_DROP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_EMAIL", "BILLING_EMAIL"), New System.Data.Common.DataColumnMapping("BILLING_PICKUP_RATE", "BILLING_PICKUP_RATE"), New System.Data.Common.DataColumnMapping("BILLING_SPID", "BILLING_SPID")})})
        Me.DA_tbl_BILLING.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_BILLING WHERE (BILLING_CODE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BASE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_BASE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_BILLING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_CODE"), New System.Data.OleDb.OleDbParameter("BILLING_COMMENTS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_COMMENTS"), New System.Data.OleDb.OleDbParameter("BILLING_FAX", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_FAX"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_MAILING_CITY"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_MAILING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("BILLING_METHOD", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_METHOD"), New System.Data.OleDb.OleDbParameter("BILLING_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "BILLING_NAME"), New System.Data.OleDb.OleDbParameter("BILLING_PHONE", System.Data.OleDb.OleDbType.VarWChar, 20, "BILLING_PHONE"), New System.Data.OleDb.OleDbParameter("BILLING_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_STATE", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_STATE"), New System.Data.OleDb.OleDbParameter("BILLING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 12, "BILLING_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE"), New System.Data.OleDb.OleDbParameter("BILLING_COMPANY", System.Data.OleDb.OleDbType.VarWChar, 50, "BILLING_COMPANY"), New System.Data.OleDb.OleDbParameter("BILLING_DISCOUNT", System.Data.OleDb.OleDbType.[Double], 0, "BILLING_DISCOUNT"), New System.Data.OleDb.OleDbParameter("BILLING_DROP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_DROP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_EMAIL", System.Data.OleDb.OleDbType.VarWChar, 75, "BILLING_EMAIL"), New System.Data.OleDb.OleDbParameter("BILLING_PICKUP_RATE", System.Data.OleDb.OleDbType.Currency, 0, "BILLING_PICKUP_RATE"), New System.Data.OleDb.OleDbParameter("BILLING_SPID", System.Data.OleDb.OleDbType.VarWChar, 25, "BILLING_SPID"), New System.Data.OleDb.OleDbParameter("Original_BILLING_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BILLING_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(285, 248)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.TabIndex = 11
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
        Me.btnCancelAll.Location = New System.Drawing.Point(183, 248)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(96, 26)
        Me.btnCancelAll.TabIndex = 14
        Me.btnCancelAll.Text = " Exit Wizard"
        Me.btnCancelAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnNavFirst
        '
        Me.btnNavFirst.ForeColor = System.Drawing.Color.Navy
        Me.btnNavFirst.Location = New System.Drawing.Point(64, 216)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 15
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.ForeColor = System.Drawing.Color.Navy
        Me.btnNavPrev.Location = New System.Drawing.Point(104, 216)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 16
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.ForeColor = System.Drawing.Color.Navy
        Me.lblNavLocation.Location = New System.Drawing.Point(136, 216)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 19
        Me.lblNavLocation.Text = "No Records"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.ForeColor = System.Drawing.Color.Navy
        Me.btnNavNext.Location = New System.Drawing.Point(232, 216)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 17
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.ForeColor = System.Drawing.Color.Navy
        Me.btnLast.Location = New System.Drawing.Point(264, 216)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">>"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(5, 248)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkInactive
        '
        Me.chkInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactive.Location = New System.Drawing.Point(20, 20)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(0, 0)
        Me.chkInactive.TabIndex = 10
        Me.chkInactive.Text = "Customer Inactive"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NULLlblComments)
        Me.GroupBox1.Controls.Add(Me.NULLlblFax)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingZip)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingState)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingCity)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingAddress)
        Me.GroupBox1.Controls.Add(Me.NULLlblBillingMethod)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingZip)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingState)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingCity)
        Me.GroupBox1.Controls.Add(Me.NULLlblMailingAddress)
        Me.GroupBox1.Controls.Add(Me.txtMileageRate)
        Me.GroupBox1.Controls.Add(Me.txtBaseRate)
        Me.GroupBox1.Controls.Add(Me.lblMILEAGE_RATE)
        Me.GroupBox1.Controls.Add(Me.lblBASE_RATE)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_CITY)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_CODE)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_NAME)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_ADDRESS)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_CITY)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_CODE)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_NAME)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_PHONE)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_STATE)
        Me.GroupBox1.Controls.Add(Me.lblBILLING_ZIP)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_PHONE)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_STATE)
        Me.GroupBox1.Controls.Add(Me.txtBILLING_ZIP)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 168)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Information"
        '
        'NULLlblComments
        '
        Me.NULLlblComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_COMMENTS", True))
        Me.NULLlblComments.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblComments.Name = "NULLlblComments"
        Me.NULLlblComments.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblComments.TabIndex = 42
        '
        'DS_tbl_BILLING1
        '
        Me.DS_tbl_BILLING1.DataSetName = "DS_tbl_BILLING"
        Me.DS_tbl_BILLING1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_BILLING1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NULLlblFax
        '
        Me.NULLlblFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_FAX", True))
        Me.NULLlblFax.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblFax.Name = "NULLlblFax"
        Me.NULLlblFax.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblFax.TabIndex = 41
        '
        'NULLlblBillingZip
        '
        Me.NULLlblBillingZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_BILLING_ZIP", True))
        Me.NULLlblBillingZip.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingZip.Name = "NULLlblBillingZip"
        Me.NULLlblBillingZip.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingZip.TabIndex = 40
        '
        'NULLlblBillingState
        '
        Me.NULLlblBillingState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_BILLING_STATE", True))
        Me.NULLlblBillingState.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingState.Name = "NULLlblBillingState"
        Me.NULLlblBillingState.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingState.TabIndex = 39
        '
        'NULLlblBillingCity
        '
        Me.NULLlblBillingCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_BILLING_CITY", True))
        Me.NULLlblBillingCity.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingCity.Name = "NULLlblBillingCity"
        Me.NULLlblBillingCity.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingCity.TabIndex = 38
        '
        'NULLlblBillingAddress
        '
        Me.NULLlblBillingAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_BILLING_ADDRESS", True))
        Me.NULLlblBillingAddress.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingAddress.Name = "NULLlblBillingAddress"
        Me.NULLlblBillingAddress.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingAddress.TabIndex = 37
        '
        'NULLlblBillingMethod
        '
        Me.NULLlblBillingMethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_METHOD", True))
        Me.NULLlblBillingMethod.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblBillingMethod.Name = "NULLlblBillingMethod"
        Me.NULLlblBillingMethod.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblBillingMethod.TabIndex = 36
        '
        'NULLlblMailingZip
        '
        Me.NULLlblMailingZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_MAILING_ZIP", True))
        Me.NULLlblMailingZip.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingZip.Name = "NULLlblMailingZip"
        Me.NULLlblMailingZip.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingZip.TabIndex = 35
        '
        'NULLlblMailingState
        '
        Me.NULLlblMailingState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_MAILING_STATE", True))
        Me.NULLlblMailingState.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingState.Name = "NULLlblMailingState"
        Me.NULLlblMailingState.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingState.TabIndex = 34
        '
        'NULLlblMailingCity
        '
        Me.NULLlblMailingCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_MAILING_CITY", True))
        Me.NULLlblMailingCity.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingCity.Name = "NULLlblMailingCity"
        Me.NULLlblMailingCity.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingCity.TabIndex = 33
        '
        'NULLlblMailingAddress
        '
        Me.NULLlblMailingAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_MAILING_ADDRESS", True))
        Me.NULLlblMailingAddress.Location = New System.Drawing.Point(20, 20)
        Me.NULLlblMailingAddress.Name = "NULLlblMailingAddress"
        Me.NULLlblMailingAddress.Size = New System.Drawing.Size(0, 0)
        Me.NULLlblMailingAddress.TabIndex = 32
        '
        'txtMileageRate
        '
        Me.txtMileageRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_RATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.txtMileageRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMileageRate.Location = New System.Drawing.Point(280, 136)
        Me.txtMileageRate.Name = "txtMileageRate"
        Me.txtMileageRate.Size = New System.Drawing.Size(80, 22)
        Me.txtMileageRate.TabIndex = 9
        Me.txtMileageRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBaseRate
        '
        Me.txtBaseRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_BASE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.txtBaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseRate.Location = New System.Drawing.Point(88, 136)
        Me.txtBaseRate.Name = "txtBaseRate"
        Me.txtBaseRate.Size = New System.Drawing.Size(80, 22)
        Me.txtBaseRate.TabIndex = 8
        Me.txtBaseRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMILEAGE_RATE
        '
        Me.lblMILEAGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMILEAGE_RATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMILEAGE_RATE.Location = New System.Drawing.Point(180, 136)
        Me.lblMILEAGE_RATE.Name = "lblMILEAGE_RATE"
        Me.lblMILEAGE_RATE.Size = New System.Drawing.Size(96, 23)
        Me.lblMILEAGE_RATE.TabIndex = 31
        Me.lblMILEAGE_RATE.Text = "Mileage Rate"
        Me.lblMILEAGE_RATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBASE_RATE
        '
        Me.lblBASE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBASE_RATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBASE_RATE.Location = New System.Drawing.Point(8, 136)
        Me.lblBASE_RATE.Name = "lblBASE_RATE"
        Me.lblBASE_RATE.Size = New System.Drawing.Size(80, 23)
        Me.lblBASE_RATE.TabIndex = 30
        Me.lblBASE_RATE.Text = "Base Rate"
        Me.lblBASE_RATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBILLING_ADDRESS
        '
        Me.lblBILLING_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_ADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_ADDRESS.Location = New System.Drawing.Point(8, 72)
        Me.lblBILLING_ADDRESS.Name = "lblBILLING_ADDRESS"
        Me.lblBILLING_ADDRESS.Size = New System.Drawing.Size(64, 23)
        Me.lblBILLING_ADDRESS.TabIndex = 17
        Me.lblBILLING_ADDRESS.Text = "Address"
        Me.lblBILLING_ADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBILLING_CITY
        '
        Me.lblBILLING_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_CITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_CITY.Location = New System.Drawing.Point(8, 96)
        Me.lblBILLING_CITY.Name = "lblBILLING_CITY"
        Me.lblBILLING_CITY.Size = New System.Drawing.Size(32, 23)
        Me.lblBILLING_CITY.TabIndex = 19
        Me.lblBILLING_CITY.Text = "City"
        Me.lblBILLING_CITY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBILLING_CODE
        '
        Me.lblBILLING_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_CODE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_CODE.Location = New System.Drawing.Point(8, 24)
        Me.lblBILLING_CODE.Name = "lblBILLING_CODE"
        Me.lblBILLING_CODE.Size = New System.Drawing.Size(80, 23)
        Me.lblBILLING_CODE.TabIndex = 21
        Me.lblBILLING_CODE.Text = "Billing Code"
        Me.lblBILLING_CODE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBILLING_NAME
        '
        Me.lblBILLING_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_NAME.Location = New System.Drawing.Point(8, 48)
        Me.lblBILLING_NAME.Name = "lblBILLING_NAME"
        Me.lblBILLING_NAME.Size = New System.Drawing.Size(112, 23)
        Me.lblBILLING_NAME.TabIndex = 24
        Me.lblBILLING_NAME.Text = "Full Billing Name"
        Me.lblBILLING_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBILLING_ADDRESS
        '
        Me.txtBILLING_ADDRESS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_ADDRESS", True))
        Me.txtBILLING_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_ADDRESS.Location = New System.Drawing.Point(72, 72)
        Me.txtBILLING_ADDRESS.Name = "txtBILLING_ADDRESS"
        Me.txtBILLING_ADDRESS.Size = New System.Drawing.Size(288, 22)
        Me.txtBILLING_ADDRESS.TabIndex = 4
        Me.txtBILLING_ADDRESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBILLING_CITY
        '
        Me.txtBILLING_CITY.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_CITY", True))
        Me.txtBILLING_CITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_CITY.Location = New System.Drawing.Point(40, 96)
        Me.txtBILLING_CITY.Name = "txtBILLING_CITY"
        Me.txtBILLING_CITY.Size = New System.Drawing.Size(152, 22)
        Me.txtBILLING_CITY.TabIndex = 5
        Me.txtBILLING_CITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBILLING_CODE
        '
        Me.txtBILLING_CODE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_CODE", True))
        Me.txtBILLING_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_CODE.Location = New System.Drawing.Point(88, 24)
        Me.txtBILLING_CODE.Name = "txtBILLING_CODE"
        Me.txtBILLING_CODE.Size = New System.Drawing.Size(104, 22)
        Me.txtBILLING_CODE.TabIndex = 1
        Me.txtBILLING_CODE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBILLING_NAME
        '
        Me.txtBILLING_NAME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_NAME", True))
        Me.txtBILLING_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_NAME.Location = New System.Drawing.Point(120, 48)
        Me.txtBILLING_NAME.Name = "txtBILLING_NAME"
        Me.txtBILLING_NAME.Size = New System.Drawing.Size(240, 22)
        Me.txtBILLING_NAME.TabIndex = 3
        Me.txtBILLING_NAME.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBILLING_PHONE
        '
        Me.lblBILLING_PHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_PHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_PHONE.Location = New System.Drawing.Point(192, 24)
        Me.lblBILLING_PHONE.Name = "lblBILLING_PHONE"
        Me.lblBILLING_PHONE.Size = New System.Drawing.Size(64, 23)
        Me.lblBILLING_PHONE.TabIndex = 25
        Me.lblBILLING_PHONE.Text = "Phone #"
        Me.lblBILLING_PHONE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBILLING_STATE
        '
        Me.lblBILLING_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_STATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_STATE.Location = New System.Drawing.Point(192, 96)
        Me.lblBILLING_STATE.Name = "lblBILLING_STATE"
        Me.lblBILLING_STATE.Size = New System.Drawing.Size(40, 23)
        Me.lblBILLING_STATE.TabIndex = 26
        Me.lblBILLING_STATE.Text = "State"
        Me.lblBILLING_STATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBILLING_ZIP
        '
        Me.lblBILLING_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBILLING_ZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBILLING_ZIP.Location = New System.Drawing.Point(264, 96)
        Me.lblBILLING_ZIP.Name = "lblBILLING_ZIP"
        Me.lblBILLING_ZIP.Size = New System.Drawing.Size(32, 23)
        Me.lblBILLING_ZIP.TabIndex = 27
        Me.lblBILLING_ZIP.Text = "Zip"
        Me.lblBILLING_ZIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBILLING_PHONE
        '
        Me.txtBILLING_PHONE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_PHONE", True))
        Me.txtBILLING_PHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_PHONE.Location = New System.Drawing.Point(256, 24)
        Me.txtBILLING_PHONE.Name = "txtBILLING_PHONE"
        Me.txtBILLING_PHONE.Size = New System.Drawing.Size(104, 22)
        Me.txtBILLING_PHONE.TabIndex = 2
        Me.txtBILLING_PHONE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBILLING_STATE
        '
        Me.txtBILLING_STATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_STATE", True))
        Me.txtBILLING_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_STATE.Location = New System.Drawing.Point(232, 96)
        Me.txtBILLING_STATE.Name = "txtBILLING_STATE"
        Me.txtBILLING_STATE.Size = New System.Drawing.Size(32, 22)
        Me.txtBILLING_STATE.TabIndex = 6
        Me.txtBILLING_STATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBILLING_ZIP
        '
        Me.txtBILLING_ZIP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.BILLING_ZIP", True))
        Me.txtBILLING_ZIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBILLING_ZIP.Location = New System.Drawing.Point(296, 96)
        Me.txtBILLING_ZIP.Name = "txtBILLING_ZIP"
        Me.txtBILLING_ZIP.Size = New System.Drawing.Size(64, 22)
        Me.txtBILLING_ZIP.TabIndex = 7
        Me.txtBILLING_ZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblInactiveData
        '
        Me.lblInactiveData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_BILLING1, "tbl_BILLING.INACTIVE", True))
        Me.lblInactiveData.Location = New System.Drawing.Point(24, 192)
        Me.lblInactiveData.Name = "lblInactiveData"
        Me.lblInactiveData.Size = New System.Drawing.Size(0, 0)
        Me.lblInactiveData.TabIndex = 35
        Me.lblInactiveData.Text = ""
        '
        'lblPAMNotice
        '
        Me.lblPAMNotice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPAMNotice.ForeColor = System.Drawing.Color.Maroon
        Me.lblPAMNotice.Location = New System.Drawing.Point(2, 173)
        Me.lblPAMNotice.Name = "lblPAMNotice"
        Me.lblPAMNotice.Size = New System.Drawing.Size(365, 40)
        Me.lblPAMNotice.TabIndex = 36
        Me.lblPAMNotice.Text = "More detailed information is available through the Customer Account Manager."
        Me.lblPAMNotice.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ConfigWiz8
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 278)
        Me.Controls.Add(Me.lblPAMNotice)
        Me.Controls.Add(Me.lblInactiveData)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkInactive)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnNavFirst)
        Me.Controls.Add(Me.btnNavPrev)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.btnNavNext)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfigWiz8"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Wizard - Step 8: Customer Billing Information"
        Me.ControlBox = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DS_tbl_BILLING1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents lblBILLING_ADDRESS As System.Windows.Forms.Label
    Friend WithEvents lblBILLING_CITY As System.Windows.Forms.Label
    Friend WithEvents lblBILLING_CODE As System.Windows.Forms.Label
    Friend WithEvents lblBILLING_NAME As System.Windows.Forms.Label
    Friend WithEvents lblBILLING_PHONE As System.Windows.Forms.Label
    Friend WithEvents lblBILLING_STATE As System.Windows.Forms.Label
    Friend WithEvents lblBILLING_ZIP As System.Windows.Forms.Label
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents lblInactiveData As System.Windows.Forms.Label
    Friend WithEvents txtMileageRate As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseRate As System.Windows.Forms.TextBox
    Friend WithEvents lblPAMNotice As System.Windows.Forms.Label
    Friend WithEvents lblMILEAGE_RATE As System.Windows.Forms.Label
    Friend WithEvents lblBASE_RATE As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingAddress As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingCity As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingState As System.Windows.Forms.Label
    Friend WithEvents NULLlblMailingZip As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingMethod As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingAddress As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingCity As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingState As System.Windows.Forms.Label
    Friend WithEvents NULLlblBillingZip As System.Windows.Forms.Label
    Friend WithEvents NULLlblFax As System.Windows.Forms.Label
    Friend WithEvents NULLlblComments As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_BILLING As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_BILLING1 As TowAdmin.DS_tbl_BILLING
    Friend WithEvents txtBILLING_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtBILLING_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtBILLING_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtBILLING_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtBILLING_PHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtBILLING_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtBILLING_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
End Class
