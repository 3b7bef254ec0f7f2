Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LienFormPrinting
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

    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents txtQTY As System.Windows.Forms.TextBox
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblQTY As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents cboReportType As System.Windows.Forms.ComboBox
    Friend WithEvents lblReportType As System.Windows.Forms.Label
    Friend WithEvents btnRemovePending As System.Windows.Forms.Button
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents lvwPendingPrintQueue As System.Windows.Forms.ListView
    Friend WithEvents radPending As System.Windows.Forms.RadioButton
    Friend WithEvents gbxPrintQueue As System.Windows.Forms.GroupBox
    Friend WithEvents colQTY As System.Windows.Forms.ColumnHeader
    Friend WithEvents colInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colReportType As System.Windows.Forms.ColumnHeader
    Friend WithEvents radPrintNow As System.Windows.Forms.RadioButton
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents colTme As System.Windows.Forms.ColumnHeader

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_PRINT_MGR As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_MGR1 As TowAdmin.DS_tbl_PRINT_MGR

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LienFormPrinting))
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.gbxPrintQueue = New System.Windows.Forms.GroupBox()
        Me.btnRemovePending = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.lvwPendingPrintQueue = New System.Windows.Forms.ListView()
        Me.colQTY = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colReportType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colTme = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.radPrintNow = New System.Windows.Forms.RadioButton()
        Me.radPending = New System.Windows.Forms.RadioButton()
        Me.txtQTY = New System.Windows.Forms.TextBox()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.lblQTY = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.cboReportType = New System.Windows.Forms.ComboBox()
        Me.lblReportType = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_PRINT_MGR = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_PRINT_MGR1 = New TowAdmin.DS_tbl_PRINT_MGR()
        Me.pnlBase1.SuspendLayout()
        Me.gbxPrintQueue.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.gbxPrintQueue)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(392, 138)
        Me.pnlBase1.TabIndex = 0
        '
        'gbxPrintQueue
        '
        Me.gbxPrintQueue.Controls.Add(Me.btnRemovePending)
        Me.gbxPrintQueue.Controls.Add(Me.btnSubmit)
        Me.gbxPrintQueue.Controls.Add(Me.lvwPendingPrintQueue)
        Me.gbxPrintQueue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxPrintQueue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxPrintQueue.ForeColor = System.Drawing.Color.Navy
        Me.gbxPrintQueue.Location = New System.Drawing.Point(0, 0)
        Me.gbxPrintQueue.Name = "gbxPrintQueue"
        Me.gbxPrintQueue.Size = New System.Drawing.Size(392, 138)
        Me.gbxPrintQueue.TabIndex = 1
        Me.gbxPrintQueue.TabStop = False
        Me.gbxPrintQueue.Text = "Add to Print Queue"
        '
        'btnRemovePending
        '
        Me.btnRemovePending.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemovePending.ForeColor = System.Drawing.Color.Navy
        Me.btnRemovePending.Location = New System.Drawing.Point(8, 108)
        Me.btnRemovePending.Name = "btnRemovePending"
        Me.btnRemovePending.Size = New System.Drawing.Size(75, 26)
        Me.btnRemovePending.TabIndex = 7
        Me.btnRemovePending.TabStop = False
        Me.btnRemovePending.Text = "Remove"
        '
        'btnSubmit
        '
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.ForeColor = System.Drawing.Color.Navy
        Me.btnSubmit.Image = CType(resources.GetObject("btnSubmit.Image"), System.Drawing.Image)
        Me.btnSubmit.Location = New System.Drawing.Point(304, 108)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 26)
        Me.btnSubmit.TabIndex = 5
        Me.btnSubmit.TabStop = False
        Me.btnSubmit.Text = "Execute"
        Me.btnSubmit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubmit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lvwPendingPrintQueue
        '
        Me.lvwPendingPrintQueue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colQTY, Me.colInvoice, Me.colReportType, Me.colTme})
        Me.lvwPendingPrintQueue.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvwPendingPrintQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwPendingPrintQueue.FullRowSelect = True
        Me.lvwPendingPrintQueue.GridLines = True
        Me.lvwPendingPrintQueue.Location = New System.Drawing.Point(3, 18)
        Me.lvwPendingPrintQueue.Name = "lvwPendingPrintQueue"
        Me.lvwPendingPrintQueue.Size = New System.Drawing.Size(386, 86)
        Me.lvwPendingPrintQueue.TabIndex = 0
        Me.lvwPendingPrintQueue.TabStop = False
        Me.lvwPendingPrintQueue.UseCompatibleStateImageBehavior = False
        Me.lvwPendingPrintQueue.View = System.Windows.Forms.View.Details
        '
        'colQTY
        '
        Me.colQTY.Text = "QTY"
        Me.colQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colQTY.Width = 40
        '
        'colInvoice
        '
        Me.colInvoice.Text = "INVOICE NUMBER"
        Me.colInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInvoice.Width = 120
        '
        'colReportType
        '
        Me.colReportType.Text = "REPORT TYPE"
        Me.colReportType.Width = 150
        '
        'colTme
        '
        Me.colTme.Text = "TIME"
        Me.colTme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlBase2
        '
        Me.pnlBase2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBase2.Controls.Add(Me.txtQTY)
        Me.pnlBase2.Controls.Add(Me.txtInvoiceNumber)
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Controls.Add(Me.btnAdd)
        Me.pnlBase2.Controls.Add(Me.radPrintNow)
        Me.pnlBase2.Controls.Add(Me.radPending)
        Me.pnlBase2.Controls.Add(Me.lblQTY)
        Me.pnlBase2.Controls.Add(Me.lblInvoiceNumber)
        Me.pnlBase2.Controls.Add(Me.cboReportType)
        Me.pnlBase2.Controls.Add(Me.lblReportType)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 138)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(392, 91)
        Me.pnlBase2.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(312, 58)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 26)
        Me.btnClose.TabIndex = 22
        Me.btnClose.TabStop = False
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Navy
        Me.btnAdd.Location = New System.Drawing.Point(232, 58)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnAdd.TabIndex = 21
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "Add Print Job"
        '
        'radPrintNow
        '
        Me.radPrintNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radPrintNow.Location = New System.Drawing.Point(144, 58)
        Me.radPrintNow.Name = "radPrintNow"
        Me.radPrintNow.Size = New System.Drawing.Size(88, 24)
        Me.radPrintNow.TabIndex = 20
        Me.radPrintNow.Text = "Print Now"
        '
        'radPending
        '
        Me.radPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radPending.Location = New System.Drawing.Point(8, 58)
        Me.radPending.Name = "radPending"
        Me.radPending.Size = New System.Drawing.Size(136, 24)
        Me.radPending.TabIndex = 19
        Me.radPending.Text = "Schedule for Print"
        '
        'txtQTY
        '
        Me.txtQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQTY.Location = New System.Drawing.Point(328, 34)
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.Size = New System.Drawing.Size(56, 22)
        Me.txtQTY.TabIndex = 16
        Me.txtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.Enabled = False
        Me.txtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(144, 34)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(136, 22)
        Me.txtInvoiceNumber.TabIndex = 15
        Me.txtInvoiceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblQTY
        '
        Me.lblQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQTY.Location = New System.Drawing.Point(279, 34)
        Me.lblQTY.Name = "lblQTY"
        Me.lblQTY.Size = New System.Drawing.Size(51, 23)
        Me.lblQTY.TabIndex = 18
        Me.lblQTY.Text = "QTY"
        Me.lblQTY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(8, 34)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(136, 23)
        Me.lblInvoiceNumber.TabIndex = 17
        Me.lblInvoiceNumber.Text = "Data From Invoice #"
        Me.lblInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReportType
        '
        Me.cboReportType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReportType.Location = New System.Drawing.Point(64, 10)
        Me.cboReportType.Name = "cboReportType"
        Me.cboReportType.Size = New System.Drawing.Size(320, 21)
        Me.cboReportType.TabIndex = 14
        '
        'lblReportType
        '
        Me.lblReportType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportType.Location = New System.Drawing.Point(8, 10)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(56, 23)
        Me.lblReportType.TabIndex = 13
        Me.lblReportType.Text = "Report:"
        Me.lblReportType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_PRINT_MGR
        '
        Me.DA_tbl_PRINT_MGR.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_PRINT_MGR.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_PRINT_MGR.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_PRINT_MGR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_MGR", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_MGR_DATE", "PRINT_MGR_DATE"), New System.Data.Common.DataColumnMapping("PRINT_MGR_ID", "PRINT_MGR_ID"), New System.Data.Common.DataColumnMapping("PRINT_MGR_INVOICE", "PRINT_MGR_INVOICE"), New System.Data.Common.DataColumnMapping("PRINT_MGR_QTY", "PRINT_MGR_QTY"), New System.Data.Common.DataColumnMapping("PRINT_MGR_REPORT", "PRINT_MGR_REPORT"), New System.Data.Common.DataColumnMapping("PRINT_MGR_STATUS", "PRINT_MGR_STATUS")})})
        Me.DA_tbl_PRINT_MGR.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PRINT_MGR WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_PRINT_MGR(PRINT_MGR_DATE, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT" &
    "_MGR_REPORT, PRINT_MGR_STATUS) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_STATUS")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT PRINT_MGR_DATE, PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR" &
    "_REPORT, PRINT_MGR_STATUS FROM tbl_PRINT_MGR"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PRINT_MGR SET PRINT_MGR_DATE = ?, PRINT_MGR_INVOICE = ?, PRINT_MGR_QT" &
    "Y = ?, PRINT_MGR_REPORT = ?, PRINT_MGR_STATUS = ? WHERE (PRINT_MGR_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_MGR_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "PRINT_MGR_DATE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_INVOICE"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_REPORT", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_MGR_REPORT"), New System.Data.OleDb.OleDbParameter("PRINT_MGR_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_MGR_STATUS"), New System.Data.OleDb.OleDbParameter("Original_PRINT_MGR_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_MGR_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_PRINT_MGR1
        '
        Me.DS_tbl_PRINT_MGR1.DataSetName = "DS_tbl_PRINT_MGR"
        Me.DS_tbl_PRINT_MGR1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_PRINT_MGR1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LienFormPrinting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 229)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.Name = "LienFormPrinting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Lien Forms"
        Me.ControlBox = False
        Me.pnlBase1.ResumeLayout(False)
        Me.gbxPrintQueue.ResumeLayout(False)
        Me.pnlBase2.ResumeLayout(False)
        Me.pnlBase2.PerformLayout()
        CType(Me.DS_tbl_PRINT_MGR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
