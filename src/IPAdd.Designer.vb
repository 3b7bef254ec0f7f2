Partial Class IPAdd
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DS_IP1 As DS_IP
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_IP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents STOlblReleaseZip As System.Windows.Forms.Label
    Friend WithEvents STOlblReleaseState As System.Windows.Forms.Label
    Friend WithEvents STOlblReleaseCity As System.Windows.Forms.Label
    Friend WithEvents STOlblReleaseAddress As System.Windows.Forms.Label
    Friend WithEvents STOlblReleasePhone As System.Windows.Forms.Label
    Friend WithEvents STOlblReleaseName As System.Windows.Forms.Label
    Friend WithEvents IPtxtPhone As System.Windows.Forms.TextBox
    Friend WithEvents IPtxtName As System.Windows.Forms.TextBox
    Friend WithEvents IPtxtState As System.Windows.Forms.TextBox
    Friend WithEvents IPtxtCity As System.Windows.Forms.TextBox
    Friend WithEvents IPtxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents IPpnlInfo As System.Windows.Forms.Panel
    Friend WithEvents IPpnlNotes As System.Windows.Forms.Panel
    Friend WithEvents IPgbxNotes As System.Windows.Forms.GroupBox
    Friend WithEvents IPtxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents IPlblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents IPbtnApply As System.Windows.Forms.Button
    Friend WithEvents IPbtnCancel As System.Windows.Forms.Button
    Friend WithEvents IPlblType As System.Windows.Forms.Label
    Friend WithEvents IPtxtZip As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As DS_tbl_SECLOG
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IPAdd))
        Me.DS_IP1 = New DS_IP()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_IP = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IPtxtPhone = New System.Windows.Forms.TextBox()
        Me.IPtxtName = New System.Windows.Forms.TextBox()
        Me.IPtxtZip = New System.Windows.Forms.TextBox()
        Me.IPtxtState = New System.Windows.Forms.TextBox()
        Me.IPtxtCity = New System.Windows.Forms.TextBox()
        Me.IPtxtAddress = New System.Windows.Forms.TextBox()
        Me.STOlblReleaseZip = New System.Windows.Forms.Label()
        Me.STOlblReleaseState = New System.Windows.Forms.Label()
        Me.STOlblReleaseCity = New System.Windows.Forms.Label()
        Me.STOlblReleaseAddress = New System.Windows.Forms.Label()
        Me.STOlblReleasePhone = New System.Windows.Forms.Label()
        Me.STOlblReleaseName = New System.Windows.Forms.Label()
        Me.IPpnlInfo = New System.Windows.Forms.Panel()
        Me.IPpnlNotes = New System.Windows.Forms.Panel()
        Me.IPgbxNotes = New System.Windows.Forms.GroupBox()
        Me.IPtxtNotes = New System.Windows.Forms.TextBox()
        Me.IPlblInvoiceNumber = New System.Windows.Forms.Label()
        Me.IPbtnApply = New System.Windows.Forms.Button()
        Me.IPbtnCancel = New System.Windows.Forms.Button()
        Me.IPlblType = New System.Windows.Forms.Label()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New DS_tbl_SECLOG()
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.IPpnlInfo.SuspendLayout()
        Me.IPpnlNotes.SuspendLayout()
        Me.IPgbxNotes.SuspendLayout()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DS_IP1
        '
        Me.DS_IP1.DataSetName = "DS_IP"
        Me.DS_IP1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_IP1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_IP
        '
        Me.DA_IP.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_IP.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_IP.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_IP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_INTERESTED_PARTIES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IP_ADDRESS", "IP_ADDRESS"), New System.Data.Common.DataColumnMapping("IP_CITY", "IP_CITY"), New System.Data.Common.DataColumnMapping("IP_ID", "IP_ID"), New System.Data.Common.DataColumnMapping("IP_NAME", "IP_NAME"), New System.Data.Common.DataColumnMapping("IP_NOTES", "IP_NOTES"), New System.Data.Common.DataColumnMapping("IP_PHONE", "IP_PHONE"), New System.Data.Common.DataColumnMapping("IP_STATE", "IP_STATE"), New System.Data.Common.DataColumnMapping("IP_TYPE", "IP_TYPE"), New System.Data.Common.DataColumnMapping("IP_ZIP", "IP_ZIP"), New System.Data.Common.DataColumnMapping("IP_INVOICE_NUMBER", "IP_INVOICE_NUMBER")})})
        Me.DA_IP.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_INTERESTED_PARTIES WHERE (IP_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_INTERESTED_PARTIES(IP_ADDRESS, IP_CITY, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ADDRESS"), New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"), New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_NAME"), New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"), New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_PHONE"), New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_STATE"), New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"), New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ZIP"), New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_INTERESTED_PARTIES SET IP_ADDRESS = ?, IP_CITY = ?, IP_NAME = ?, IP_NOTES = ?, IP_PHONE = ?, IP_STATE = ?, IP_TYPE = ?, IP_ZIP = ?, IP_INVOICE_NUMBER = ? WHERE (IP_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IP_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ADDRESS"), New System.Data.OleDb.OleDbParameter("IP_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_CITY"), New System.Data.OleDb.OleDbParameter("IP_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_NAME"), New System.Data.OleDb.OleDbParameter("IP_NOTES", System.Data.OleDb.OleDbType.VarWChar, 255, "IP_NOTES"), New System.Data.OleDb.OleDbParameter("IP_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_PHONE"), New System.Data.OleDb.OleDbParameter("IP_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_STATE"), New System.Data.OleDb.OleDbParameter("IP_TYPE", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_TYPE"), New System.Data.OleDb.OleDbParameter("IP_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_ZIP"), New System.Data.OleDb.OleDbParameter("IP_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "IP_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("Original_IP_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IP_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IPtxtPhone)
        Me.GroupBox1.Controls.Add(Me.IPtxtName)
        Me.GroupBox1.Controls.Add(Me.IPtxtZip)
        Me.GroupBox1.Controls.Add(Me.IPtxtState)
        Me.GroupBox1.Controls.Add(Me.IPtxtCity)
        Me.GroupBox1.Controls.Add(Me.IPtxtAddress)
        Me.GroupBox1.Controls.Add(Me.STOlblReleaseZip)
        Me.GroupBox1.Controls.Add(Me.STOlblReleaseState)
        Me.GroupBox1.Controls.Add(Me.STOlblReleaseCity)
        Me.GroupBox1.Controls.Add(Me.STOlblReleaseAddress)
        Me.GroupBox1.Controls.Add(Me.STOlblReleasePhone)
        Me.GroupBox1.Controls.Add(Me.STOlblReleaseName)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 128)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Interested Party Information"
        '
        'IPtxtPhone
        '
        Me.IPtxtPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_PHONE", True))
        Me.IPtxtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtPhone.Location = New System.Drawing.Point(248, 96)
        Me.IPtxtPhone.Name = "IPtxtPhone"
        Me.IPtxtPhone.Size = New System.Drawing.Size(112, 22)
        Me.IPtxtPhone.TabIndex = 35
        Me.IPtxtPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPtxtName
        '
        Me.IPtxtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_NAME", True))
        Me.IPtxtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtName.Location = New System.Drawing.Point(72, 24)
        Me.IPtxtName.Name = "IPtxtName"
        Me.IPtxtName.Size = New System.Drawing.Size(288, 22)
        Me.IPtxtName.TabIndex = 30
        Me.IPtxtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPtxtZip
        '
        Me.IPtxtZip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_ZIP", True))
        Me.IPtxtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtZip.Location = New System.Drawing.Point(112, 96)
        Me.IPtxtZip.Name = "IPtxtZip"
        Me.IPtxtZip.Size = New System.Drawing.Size(88, 22)
        Me.IPtxtZip.TabIndex = 34
        Me.IPtxtZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPtxtState
        '
        Me.IPtxtState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_STATE", True))
        Me.IPtxtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtState.Location = New System.Drawing.Point(48, 96)
        Me.IPtxtState.Name = "IPtxtState"
        Me.IPtxtState.Size = New System.Drawing.Size(32, 22)
        Me.IPtxtState.TabIndex = 33
        Me.IPtxtState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPtxtCity
        '
        Me.IPtxtCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_CITY", True))
        Me.IPtxtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtCity.Location = New System.Drawing.Point(48, 72)
        Me.IPtxtCity.Name = "IPtxtCity"
        Me.IPtxtCity.Size = New System.Drawing.Size(312, 22)
        Me.IPtxtCity.TabIndex = 32
        Me.IPtxtCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPtxtAddress
        '
        Me.IPtxtAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_ADDRESS", True))
        Me.IPtxtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtAddress.Location = New System.Drawing.Point(72, 48)
        Me.IPtxtAddress.Name = "IPtxtAddress"
        Me.IPtxtAddress.Size = New System.Drawing.Size(288, 22)
        Me.IPtxtAddress.TabIndex = 31
        Me.IPtxtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'STOlblReleaseZip
        '
        Me.STOlblReleaseZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseZip.Location = New System.Drawing.Point(80, 96)
        Me.STOlblReleaseZip.Name = "STOlblReleaseZip"
        Me.STOlblReleaseZip.Size = New System.Drawing.Size(32, 23)
        Me.STOlblReleaseZip.TabIndex = 29
        Me.STOlblReleaseZip.Text = "Zip"
        Me.STOlblReleaseZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOlblReleaseState
        '
        Me.STOlblReleaseState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseState.Location = New System.Drawing.Point(8, 96)
        Me.STOlblReleaseState.Name = "STOlblReleaseState"
        Me.STOlblReleaseState.Size = New System.Drawing.Size(40, 23)
        Me.STOlblReleaseState.TabIndex = 28
        Me.STOlblReleaseState.Text = "State"
        Me.STOlblReleaseState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleaseCity
        '
        Me.STOlblReleaseCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseCity.Location = New System.Drawing.Point(8, 72)
        Me.STOlblReleaseCity.Name = "STOlblReleaseCity"
        Me.STOlblReleaseCity.Size = New System.Drawing.Size(32, 23)
        Me.STOlblReleaseCity.TabIndex = 27
        Me.STOlblReleaseCity.Text = "City"
        Me.STOlblReleaseCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleaseAddress
        '
        Me.STOlblReleaseAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseAddress.Location = New System.Drawing.Point(8, 48)
        Me.STOlblReleaseAddress.Name = "STOlblReleaseAddress"
        Me.STOlblReleaseAddress.Size = New System.Drawing.Size(64, 23)
        Me.STOlblReleaseAddress.TabIndex = 26
        Me.STOlblReleaseAddress.Text = "Address"
        Me.STOlblReleaseAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STOlblReleasePhone
        '
        Me.STOlblReleasePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleasePhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleasePhone.Location = New System.Drawing.Point(200, 96)
        Me.STOlblReleasePhone.Name = "STOlblReleasePhone"
        Me.STOlblReleasePhone.Size = New System.Drawing.Size(48, 23)
        Me.STOlblReleasePhone.TabIndex = 25
        Me.STOlblReleasePhone.Text = "Phone"
        Me.STOlblReleasePhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STOlblReleaseName
        '
        Me.STOlblReleaseName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STOlblReleaseName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOlblReleaseName.Location = New System.Drawing.Point(8, 24)
        Me.STOlblReleaseName.Name = "STOlblReleaseName"
        Me.STOlblReleaseName.Size = New System.Drawing.Size(48, 23)
        Me.STOlblReleaseName.TabIndex = 24
        Me.STOlblReleaseName.Text = "Name"
        Me.STOlblReleaseName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IPpnlInfo
        '
        Me.IPpnlInfo.Controls.Add(Me.GroupBox1)
        Me.IPpnlInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.IPpnlInfo.Location = New System.Drawing.Point(0, 0)
        Me.IPpnlInfo.Name = "IPpnlInfo"
        Me.IPpnlInfo.Size = New System.Drawing.Size(372, 128)
        Me.IPpnlInfo.TabIndex = 8
        '
        'IPpnlNotes
        '
        Me.IPpnlNotes.Controls.Add(Me.IPgbxNotes)
        Me.IPpnlNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.IPpnlNotes.Location = New System.Drawing.Point(0, 128)
        Me.IPpnlNotes.Name = "IPpnlNotes"
        Me.IPpnlNotes.Size = New System.Drawing.Size(372, 85)
        Me.IPpnlNotes.TabIndex = 10
        '
        'IPgbxNotes
        '
        Me.IPgbxNotes.Controls.Add(Me.IPtxtNotes)
        Me.IPgbxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPgbxNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.IPgbxNotes.ForeColor = System.Drawing.Color.Navy
        Me.IPgbxNotes.Location = New System.Drawing.Point(0, 0)
        Me.IPgbxNotes.Name = "IPgbxNotes"
        Me.IPgbxNotes.Size = New System.Drawing.Size(372, 85)
        Me.IPgbxNotes.TabIndex = 1
        Me.IPgbxNotes.TabStop = False
        Me.IPgbxNotes.Text = "Notes"
        '
        'IPtxtNotes
        '
        Me.IPtxtNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_NOTES", True))
        Me.IPtxtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPtxtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPtxtNotes.Location = New System.Drawing.Point(3, 18)
        Me.IPtxtNotes.Multiline = True
        Me.IPtxtNotes.Name = "IPtxtNotes"
        Me.IPtxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IPtxtNotes.Size = New System.Drawing.Size(366, 64)
        Me.IPtxtNotes.TabIndex = 2
        '
        'IPlblInvoiceNumber
        '
        Me.IPlblInvoiceNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_INVOICE_NUMBER", True))
        Me.IPlblInvoiceNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.IPlblInvoiceNumber.ForeColor = System.Drawing.Color.DarkGreen
        Me.IPlblInvoiceNumber.Location = New System.Drawing.Point(12, 222)
        Me.IPlblInvoiceNumber.Name = "IPlblInvoiceNumber"
        Me.IPlblInvoiceNumber.Size = New System.Drawing.Size(182, 23)
        Me.IPlblInvoiceNumber.TabIndex = 11
        '
        'IPbtnApply
        '
        Me.IPbtnApply.ForeColor = System.Drawing.Color.Navy
        Me.IPbtnApply.Image = CType(resources.GetObject("IPbtnApply.Image"), System.Drawing.Image)
        Me.IPbtnApply.Location = New System.Drawing.Point(285, 219)
        Me.IPbtnApply.Name = "IPbtnApply"
        Me.IPbtnApply.Size = New System.Drawing.Size(75, 26)
        Me.IPbtnApply.TabIndex = 12
        Me.IPbtnApply.Text = "Apply"
        Me.IPbtnApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IPbtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IPbtnCancel
        '
        Me.IPbtnCancel.ForeColor = System.Drawing.Color.Navy
        Me.IPbtnCancel.Image = CType(resources.GetObject("IPbtnCancel.Image"), System.Drawing.Image)
        Me.IPbtnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.IPbtnCancel.Location = New System.Drawing.Point(204, 219)
        Me.IPbtnCancel.Name = "IPbtnCancel"
        Me.IPbtnCancel.Size = New System.Drawing.Size(75, 26)
        Me.IPbtnCancel.TabIndex = 13
        Me.IPbtnCancel.Text = " Close"
        Me.IPbtnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.IPbtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'IPlblType
        '
        Me.IPlblType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_IP1, "tbl_INTERESTED_PARTIES.IP_TYPE", True))
        Me.IPlblType.Location = New System.Drawing.Point(20, 20)
        Me.IPlblType.Name = "IPlblType"
        Me.IPlblType.Size = New System.Drawing.Size(0, 0)
        Me.IPlblType.TabIndex = 14
        '
        'DA_tbl_SECLOG
        '
        Me.DA_tbl_SECLOG.DeleteCommand = Me.OleDbDeleteCommand14
        Me.DA_tbl_SECLOG.InsertCommand = Me.OleDbInsertCommand14
        Me.DA_tbl_SECLOG.SelectCommand = Me.OleDbSelectCommand23
        Me.DA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
        Me.DA_tbl_SECLOG.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM tbl_SECLOG WHERE (SECLOG_ID = ?)"
        Me.OleDbDeleteCommand14.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO tbl_SECLOG(SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR")})
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_TABLE, SECLOG_ROWID, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FROM tbl_SECLOG"
        Me.OleDbSelectCommand23.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE tbl_SECLOG SET SECLOG_ALIAS = ?, SECLOG_DATE = ?, SECLOG_FIELD = ?, SECLOG_NEWVALUE = ?, SECLOG_OLDVALUE = ?, SECLOG_TABLE = ?, SECLOG_ROWID = ?, SECLOG_DID = ?, SECLOG_TID = ?, SECLOG_CLEAR = ? WHERE (SECLOG_ID = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("SECLOG_ALIAS", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ALIAS"), New System.Data.OleDb.OleDbParameter("SECLOG_DATE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DATE"), New System.Data.OleDb.OleDbParameter("SECLOG_FIELD", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_FIELD"), New System.Data.OleDb.OleDbParameter("SECLOG_NEWVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_NEWVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_OLDVALUE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_OLDVALUE"), New System.Data.OleDb.OleDbParameter("SECLOG_TABLE", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TABLE"), New System.Data.OleDb.OleDbParameter("SECLOG_ROWID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_ROWID"), New System.Data.OleDb.OleDbParameter("SECLOG_DID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_DID"), New System.Data.OleDb.OleDbParameter("SECLOG_TID", System.Data.OleDb.OleDbType.VarWChar, 255, "SECLOG_TID"), New System.Data.OleDb.OleDbParameter("SECLOG_CLEAR", System.Data.OleDb.OleDbType.[Boolean], 2, "SECLOG_CLEAR"), New System.Data.OleDb.OleDbParameter("Original_SECLOG_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SECLOG_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_SECLOG1
        '
        Me.DS_tbl_SECLOG1.DataSetName = "DS_tbl_SECLOG"
        Me.DS_tbl_SECLOG1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_SECLOG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IPAdd
        '
        Me.AcceptButton = Me.IPbtnApply
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(372, 254)
        Me.Controls.Add(Me.IPlblType)
        Me.Controls.Add(Me.IPbtnCancel)
        Me.Controls.Add(Me.IPbtnApply)
        Me.Controls.Add(Me.IPlblInvoiceNumber)
        Me.Controls.Add(Me.IPpnlNotes)
        Me.Controls.Add(Me.IPpnlInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IPAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Interested Party"
        Me.ControlBox = False
        CType(Me.DS_IP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.IPpnlInfo.ResumeLayout(False)
        Me.IPpnlNotes.ResumeLayout(False)
        Me.IPgbxNotes.ResumeLayout(False)
        Me.IPgbxNotes.PerformLayout()
        CType(Me.DS_tbl_SECLOG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
