Partial Public Class ChargesInfo
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_CHARGES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_CHARGES1 As TowAdmin.DS_tbl_CHARGES
    Friend WithEvents lvwCharges As System.Windows.Forms.ListView
    Friend WithEvents colCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBase As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTax As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblChargeCode As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents txtCHARGE_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtCHARGE_DESCRIPTION As System.Windows.Forms.TextBox
    Friend WithEvents txtCHARGE_BASE As System.Windows.Forms.TextBox
    Friend WithEvents chkCHARGE_TAX As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_CHARGES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_CHARGES1 = New TowAdmin.DS_tbl_CHARGES()
        Me.lvwCharges = New System.Windows.Forms.ListView()
        Me.colCode = New System.Windows.Forms.ColumnHeader()
        Me.colDescription = New System.Windows.Forms.ColumnHeader()
        Me.colBase = New System.Windows.Forms.ColumnHeader()
        Me.colTax = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblChargeCode = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.txtCHARGE_CODE = New System.Windows.Forms.TextBox()
        Me.txtCHARGE_DESCRIPTION = New System.Windows.Forms.TextBox()
        Me.txtCHARGE_BASE = New System.Windows.Forms.TextBox()
        Me.chkCHARGE_TAX = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DA_tbl_CHARGES
        '
        Me.DA_tbl_CHARGES.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_CHARGES.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_CHARGES.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_CHARGES.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_CHARGES.TableMappings.Add("Table", "tbl_CHARGES")
        Me.OleDbSelectCommand1.CommandText = "SELECT CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX FROM tbl_CHARGES ORDER BY CHARGE_CODE"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_CHARGES(CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_TAX")})
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_CHARGES SET CHARGE_CODE = ?, CHARGE_DESCRIPTION = ?, CHARGE_BASE = ?, CHARGE_TAX = ? WHERE (CHARGE_CODE = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_BASE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX", System.Data.OleDb.OleDbType.[Boolean], 2, "CHARGE_TAX"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_CHARGES WHERE (CHARGE_CODE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_CODE", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_CHARGES1
        '
        Me.DS_tbl_CHARGES1.DataSetName = "DS_tbl_CHARGES"
        Me.DS_tbl_CHARGES1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'lvwCharges
        '
        Me.lvwCharges.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCode, Me.colDescription, Me.colBase, Me.colTax})
        Me.lvwCharges.FullRowSelect = True
        Me.lvwCharges.HideSelection = False
        Me.lvwCharges.MultiSelect = False
        Me.lvwCharges.Location = New System.Drawing.Point(8, 8)
        Me.lvwCharges.Name = "lvwCharges"
        Me.lvwCharges.Size = New System.Drawing.Size(456, 200)
        Me.lvwCharges.View = System.Windows.Forms.View.Details
        Me.colCode.Text = "Charge Code"
        Me.colCode.Width = 100
        Me.colDescription.Text = "Description"
        Me.colDescription.Width = 200
        Me.colBase.Text = "Base Rate"
        Me.colBase.Width = 80
        Me.colTax.Text = "Taxable"
        Me.colTax.Width = 60
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblChargeCode)
        Me.GroupBox1.Controls.Add(Me.txtCHARGE_CODE)
        Me.GroupBox1.Controls.Add(Me.lblDescription)
        Me.GroupBox1.Controls.Add(Me.txtCHARGE_DESCRIPTION)
        Me.GroupBox1.Controls.Add(Me.lblBase)
        Me.GroupBox1.Controls.Add(Me.txtCHARGE_BASE)
        Me.GroupBox1.Controls.Add(Me.chkCHARGE_TAX)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 214)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 104)
        Me.GroupBox1.Text = "Miscellaneous Charge"
        Me.lblChargeCode.Location = New System.Drawing.Point(8, 22)
        Me.lblChargeCode.Size = New System.Drawing.Size(100, 20)
        Me.lblChargeCode.Text = "Charge Code"
        Me.txtCHARGE_CODE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES1, "tbl_CHARGES.CHARGE_CODE", True))
        Me.txtCHARGE_CODE.Location = New System.Drawing.Point(112, 22)
        Me.txtCHARGE_CODE.Name = "txtCHARGE_CODE"
        Me.txtCHARGE_CODE.Size = New System.Drawing.Size(120, 20)
        Me.lblDescription.Location = New System.Drawing.Point(8, 48)
        Me.lblDescription.Size = New System.Drawing.Size(100, 20)
        Me.lblDescription.Text = "Description"
        Me.txtCHARGE_DESCRIPTION.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES1, "tbl_CHARGES.CHARGE_DESCRIPTION", True))
        Me.txtCHARGE_DESCRIPTION.Location = New System.Drawing.Point(112, 48)
        Me.txtCHARGE_DESCRIPTION.Name = "txtCHARGE_DESCRIPTION"
        Me.txtCHARGE_DESCRIPTION.Size = New System.Drawing.Size(330, 20)
        Me.lblBase.Location = New System.Drawing.Point(8, 74)
        Me.lblBase.Size = New System.Drawing.Size(100, 20)
        Me.lblBase.Text = "Base Rate"
        Me.txtCHARGE_BASE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_CHARGES1, "tbl_CHARGES.CHARGE_BASE", True))
        Me.txtCHARGE_BASE.Location = New System.Drawing.Point(112, 74)
        Me.txtCHARGE_BASE.Name = "txtCHARGE_BASE"
        Me.txtCHARGE_BASE.Size = New System.Drawing.Size(120, 20)
        Me.chkCHARGE_TAX.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_CHARGES1, "tbl_CHARGES.CHARGE_TAX", True))
        Me.chkCHARGE_TAX.Location = New System.Drawing.Point(248, 74)
        Me.chkCHARGE_TAX.Name = "chkCHARGE_TAX"
        Me.chkCHARGE_TAX.Size = New System.Drawing.Size(100, 20)
        Me.chkCHARGE_TAX.Text = "Taxable"
        '
        'btnAdd, btnDelete, btnClose, btnUpdate
        '
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Location = New System.Drawing.Point(8, 326)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 26)
        Me.btnAdd.Text = "Add"
        Me.btnDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnDelete.Location = New System.Drawing.Point(89, 326)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.Text = "Delete"
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Location = New System.Drawing.Point(308, 326)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.Text = "Close"
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Location = New System.Drawing.Point(389, 326)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.Text = "Apply"
        '
        'ChargesInfo
        '
        Me.ClientSize = New System.Drawing.Size(472, 360)
        Me.Controls.Add(Me.lvwCharges)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChargesInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Miscellaneous Charges"
        CType(Me.DS_tbl_CHARGES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
