<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QBHistory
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
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_QB_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_QB_HISTORY1 As DS_tbl_QB_HISTORY
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents colHistoryID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPaymentID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAlias As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents gbxSearchResults As System.Windows.Forms.GroupBox
    Friend WithEvents lvwHistoryList As System.Windows.Forms.ListView
    Friend WithEvents btnExecute As System.Windows.Forms.Button
    Friend WithEvents cboFilterList As System.Windows.Forms.ComboBox
    Friend WithEvents txtFilterCriteria As System.Windows.Forms.TextBox
    Friend WithEvents lblFilterCriteria As System.Windows.Forms.Label
    Friend WithEvents lblFilterList As System.Windows.Forms.Label
    Friend WithEvents radExcludeDate As System.Windows.Forms.RadioButton
    Friend WithEvents radIncludeDate As System.Windows.Forms.RadioButton
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QBHistory))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.DA_tbl_QB_HISTORY = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DS_tbl_QB_HISTORY1 = New DS_tbl_QB_HISTORY
        Me.pnlBase1 = New System.Windows.Forms.Panel
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.radIncludeDate = New System.Windows.Forms.RadioButton
        Me.radExcludeDate = New System.Windows.Forms.RadioButton
        Me.btnExecute = New System.Windows.Forms.Button
        Me.cboFilterList = New System.Windows.Forms.ComboBox
        Me.txtFilterCriteria = New System.Windows.Forms.TextBox
        Me.lblFilterCriteria = New System.Windows.Forms.Label
        Me.lblFilterList = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlBase2 = New System.Windows.Forms.Panel
        Me.gbxSearchResults = New System.Windows.Forms.GroupBox
        Me.lvwHistoryList = New System.Windows.Forms.ListView
        Me.colHistoryID = New System.Windows.Forms.ColumnHeader
        Me.colType = New System.Windows.Forms.ColumnHeader
        Me.colInvoice = New System.Windows.Forms.ColumnHeader
        Me.colPaymentID = New System.Windows.Forms.ColumnHeader
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.colAlias = New System.Windows.Forms.ColumnHeader
        Me.colStatus = New System.Windows.Forms.ColumnHeader
        CType(Me.DS_tbl_QB_HISTORY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase1.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        Me.gbxSearchResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_QB_HISTORY
        '
        Me.DA_tbl_QB_HISTORY.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_QB_HISTORY.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_QB_HISTORY.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_QB_HISTORY.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_QB_HISTORY", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("QB_HISTORY_ALIAS", "QB_HISTORY_ALIAS"), New System.Data.Common.DataColumnMapping("QB_HISTORY_ID", "QB_HISTORY_ID"), New System.Data.Common.DataColumnMapping("QB_HISTORY_INVOICE", "QB_HISTORY_INVOICE"), New System.Data.Common.DataColumnMapping("QB_HISTORY_PAYMENT_ID", "QB_HISTORY_PAYMENT_ID"), New System.Data.Common.DataColumnMapping("QB_HISTORY_STATUS", "QB_HISTORY_STATUS"), New System.Data.Common.DataColumnMapping("QB_HISTORY_TRANS_DATE", "QB_HISTORY_TRANS_DATE"), New System.Data.Common.DataColumnMapping("QB_HISTORY_TYPE", "QB_HISTORY_TYPE")})})
        Me.DA_tbl_QB_HISTORY.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_QB_HISTORY WHERE (QB_HISTORY_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_QB_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_QB_HISTORY(QB_HISTORY_ALIAS, QB_HISTORY_INVOICE, QB_HISTORY_PAYM" & _
            "ENT_ID, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE) VALUES (?, ?," & _
            " ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_HISTORY_ALIAS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TRANS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "QB_HISTORY_TRANS_DATE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_TYPE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT QB_HISTORY_ALIAS, QB_HISTORY_ID, QB_HISTORY_INVOICE, QB_HISTORY_PAYMENT_I" & _
            "D, QB_HISTORY_STATUS, QB_HISTORY_TRANS_DATE, QB_HISTORY_TYPE FROM tbl_QB_HISTORY"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_QB_HISTORY SET QB_HISTORY_ALIAS = ?, QB_HISTORY_INVOICE = ?, QB_HISTOR" & _
            "Y_PAYMENT_ID = ?, QB_HISTORY_STATUS = ?, QB_HISTORY_TRANS_DATE = ?, QB_HISTORY_T" & _
            "YPE = ? WHERE (QB_HISTORY_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QB_HISTORY_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "QB_HISTORY_ALIAS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_INVOICE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_INVOICE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_PAYMENT_ID", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_PAYMENT_ID"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_STATUS", System.Data.OleDb.OleDbType.[Integer], 0, "QB_HISTORY_STATUS"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TRANS_DATE", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "QB_HISTORY_TRANS_DATE"), New System.Data.OleDb.OleDbParameter("QB_HISTORY_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "QB_HISTORY_TYPE"), New System.Data.OleDb.OleDbParameter("Original_QB_HISTORY_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QB_HISTORY_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_QB_HISTORY1
        '
        Me.DS_tbl_QB_HISTORY1.DataSetName = "DS_tbl_QB_HISTORY"
        Me.DS_tbl_QB_HISTORY1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_QB_HISTORY1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.dtpEnd)
        Me.pnlBase1.Controls.Add(Me.dtpStart)
        Me.pnlBase1.Controls.Add(Me.lblTo)
        Me.pnlBase1.Controls.Add(Me.lblFrom)
        Me.pnlBase1.Controls.Add(Me.radIncludeDate)
        Me.pnlBase1.Controls.Add(Me.radExcludeDate)
        Me.pnlBase1.Controls.Add(Me.btnExecute)
        Me.pnlBase1.Controls.Add(Me.cboFilterList)
        Me.pnlBase1.Controls.Add(Me.txtFilterCriteria)
        Me.pnlBase1.Controls.Add(Me.lblFilterCriteria)
        Me.pnlBase1.Controls.Add(Me.lblFilterList)
        Me.pnlBase1.Controls.Add(Me.btnClose)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(392, 125)
        Me.pnlBase1.TabIndex = 0
        '
        'lblTo
        '
        Me.lblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.Location = New System.Drawing.Point(160, 95)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(37, 23)
        Me.lblTo.TabIndex = 16
        Me.lblTo.Text = "To"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(12, 95)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(40, 23)
        Me.lblFrom.TabIndex = 15
        Me.lblFrom.Text = "From"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "MM/dd/yyyy"
        Me.dtpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(203, 98)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(96, 20)
        Me.dtpEnd.TabIndex = 3
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "MM/dd/yyyy"
        Me.dtpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(58, 98)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(96, 20)
        Me.dtpStart.TabIndex = 2
        '
        'radIncludeDate
        '
        Me.radIncludeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radIncludeDate.Location = New System.Drawing.Point(12, 68)
        Me.radIncludeDate.Name = "radIncludeDate"
        Me.radIncludeDate.Size = New System.Drawing.Size(152, 24)
        Me.radIncludeDate.TabIndex = 12
        Me.radIncludeDate.Text = "Include Date Range"
        '
        'radExcludeDate
        '
        Me.radExcludeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radExcludeDate.Location = New System.Drawing.Point(170, 68)
        Me.radExcludeDate.Name = "radExcludeDate"
        Me.radExcludeDate.Size = New System.Drawing.Size(152, 24)
        Me.radExcludeDate.TabIndex = 11
        Me.radExcludeDate.Text = "Exclude Date Range"
        '
        'btnExecute
        '
        Me.btnExecute.ForeColor = System.Drawing.Color.Navy
        Me.btnExecute.Image = CType(resources.GetObject("btnExecute.Image"), System.Drawing.Image)
        Me.btnExecute.Location = New System.Drawing.Point(305, 93)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(75, 26)
        Me.btnExecute.TabIndex = 4
        Me.btnExecute.Text = "Execute"
        Me.btnExecute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExecute.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'cboFilterList
        '
        Me.cboFilterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFilterList.Items.AddRange(New Object() {"SPECIFIC EXPORT DATE", "EXPORT DATE RANGE", "INVOICE NUMBER", "EXPORT ALIAS"})
        Me.cboFilterList.Location = New System.Drawing.Point(106, 9)
        Me.cboFilterList.Name = "cboFilterList"
        Me.cboFilterList.Size = New System.Drawing.Size(192, 24)
        Me.cboFilterList.TabIndex = 0
        '
        'txtFilterCriteria
        '
        Me.txtFilterCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilterCriteria.Location = New System.Drawing.Point(106, 39)
        Me.txtFilterCriteria.Name = "txtFilterCriteria"
        Me.txtFilterCriteria.Size = New System.Drawing.Size(192, 22)
        Me.txtFilterCriteria.TabIndex = 1
        '
        'lblFilterCriteria
        '
        Me.lblFilterCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterCriteria.Location = New System.Drawing.Point(12, 42)
        Me.lblFilterCriteria.Name = "lblFilterCriteria"
        Me.lblFilterCriteria.Size = New System.Drawing.Size(88, 23)
        Me.lblFilterCriteria.TabIndex = 7
        Me.lblFilterCriteria.Text = "Filter Criteria:"
        '
        'lblFilterList
        '
        Me.lblFilterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterList.Location = New System.Drawing.Point(12, 12)
        Me.lblFilterList.Name = "lblFilterList"
        Me.lblFilterList.Size = New System.Drawing.Size(88, 23)
        Me.lblFilterList.TabIndex = 6
        Me.lblFilterList.Text = "Filter list on:"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(305, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.gbxSearchResults)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 125)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(392, 248)
        Me.pnlBase2.TabIndex = 2
        '
        'gbxSearchResults
        '
        Me.gbxSearchResults.Controls.Add(Me.lvwHistoryList)
        Me.gbxSearchResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxSearchResults.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxSearchResults.ForeColor = System.Drawing.Color.Navy
        Me.gbxSearchResults.Location = New System.Drawing.Point(0, 0)
        Me.gbxSearchResults.Name = "gbxSearchResults"
        Me.gbxSearchResults.Size = New System.Drawing.Size(392, 248)
        Me.gbxSearchResults.TabIndex = 0
        Me.gbxSearchResults.TabStop = False
        Me.gbxSearchResults.Text = "Search History Results"
        '
        'lvwHistoryList
        '
        Me.lvwHistoryList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHistoryID, Me.colType, Me.colInvoice, Me.colPaymentID, Me.colDate, Me.colAlias, Me.colStatus})
        Me.lvwHistoryList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwHistoryList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwHistoryList.FullRowSelect = True
        Me.lvwHistoryList.GridLines = True
        Me.lvwHistoryList.Location = New System.Drawing.Point(3, 18)
        Me.lvwHistoryList.MultiSelect = False
        Me.lvwHistoryList.Name = "lvwHistoryList"
        Me.lvwHistoryList.Size = New System.Drawing.Size(386, 227)
        Me.lvwHistoryList.TabIndex = 0
        Me.lvwHistoryList.TabStop = False
        Me.lvwHistoryList.UseCompatibleStateImageBehavior = False
        Me.lvwHistoryList.View = System.Windows.Forms.View.Details
        '
        'colHistoryID
        '
        Me.colHistoryID.Text = "HISTORY ID"
        Me.colHistoryID.Width = 0
        '
        'colType
        '
        Me.colType.Text = "TYPE"
        Me.colType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colType.Width = 50
        '
        'colInvoice
        '
        Me.colInvoice.Text = "INVOICE NUMBER"
        Me.colInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colInvoice.Width = 120
        '
        'colPaymentID
        '
        Me.colPaymentID.Text = "PAYMENT ID"
        Me.colPaymentID.Width = 0
        '
        'colDate
        '
        Me.colDate.Text = "DATE"
        Me.colDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colDate.Width = 80
        '
        'colAlias
        '
        Me.colAlias.Text = "ALIAS"
        Me.colAlias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colAlias.Width = 90
        '
        'colStatus
        '
        Me.colStatus.Text = "STATUS"
        Me.colStatus.Width = 0
        '
        'QBHistory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 373)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QBHistory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search QB Export History"
        CType(Me.DS_tbl_QB_HISTORY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase1.ResumeLayout(False)
        Me.pnlBase1.PerformLayout()
        Me.pnlBase2.ResumeLayout(False)
        Me.gbxSearchResults.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
