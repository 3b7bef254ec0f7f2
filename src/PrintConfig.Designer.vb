<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintConfig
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

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents pnlPrintSettings As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlChangeSettings As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblTrayDescription As System.Windows.Forms.Label
    Friend WithEvents cboPrintersInstalled As System.Windows.Forms.ComboBox
    Friend WithEvents cboPaperTray As System.Windows.Forms.ComboBox
    Friend WithEvents lblReportsPrinter As System.Windows.Forms.Label
    Friend WithEvents lblEnvelopesPrinter As System.Windows.Forms.Label
    Friend WithEvents lblLabelsPrinter As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChange As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeReports As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeEnvelopes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeLabels As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReset As System.Windows.Forms.MenuItem
    Friend WithEvents lblLabelsTrayData As System.Windows.Forms.Label
    Friend WithEvents lblEnvelopesTrayData As System.Windows.Forms.Label
    Friend WithEvents lblReportsTrayData As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_Print_Config As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Print_Config1 As DS_Print_Config
    Friend WithEvents lblReportsPrinterData As System.Windows.Forms.Label
    Friend WithEvents lblEnvelopesPrinterData As System.Windows.Forms.Label
    Friend WithEvents lblLabelsPrinterData As System.Windows.Forms.Label
    Friend WithEvents lblChangeType As System.Windows.Forms.Label
    Friend WithEvents lblChangeTray As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents lblReportsTray As System.Windows.Forms.Label
    Friend WithEvents lblEnvelopesTray As System.Windows.Forms.Label
    Friend WithEvents lblLabelsTray As System.Windows.Forms.Label
    Friend WithEvents mnuQuery As System.Windows.Forms.MenuItem
    Friend WithEvents lblLabels As System.Windows.Forms.Label
    Friend WithEvents lblEnvelopes As System.Windows.Forms.Label
    Friend WithEvents lblReports As System.Windows.Forms.Label
    Friend WithEvents lblTray As System.Windows.Forms.Label
    Friend WithEvents lblPrinter As System.Windows.Forms.Label
    Friend WithEvents mnuDisablePrintMGR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPortaitEnvelopes As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintConfig))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.mnuQuery = New System.Windows.Forms.MenuItem()
        Me.mnuChange = New System.Windows.Forms.MenuItem()
        Me.mnuChangeReports = New System.Windows.Forms.MenuItem()
        Me.mnuChangeEnvelopes = New System.Windows.Forms.MenuItem()
        Me.mnuChangeLabels = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuReset = New System.Windows.Forms.MenuItem()
        Me.mnuPortaitEnvelopes = New System.Windows.Forms.MenuItem()
        Me.mnuDisablePrintMGR = New System.Windows.Forms.MenuItem()
        Me.pnlPrintSettings = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLabelsTray = New System.Windows.Forms.Label()
        Me.lblEnvelopesTray = New System.Windows.Forms.Label()
        Me.lblReportsTray = New System.Windows.Forms.Label()
        Me.lblChangeTray = New System.Windows.Forms.Label()
        Me.lblChangeType = New System.Windows.Forms.Label()
        Me.lblLabelsPrinterData = New System.Windows.Forms.Label()
        Me.DS_Print_Config1 = New DS_Print_Config()
        Me.lblEnvelopesPrinterData = New System.Windows.Forms.Label()
        Me.lblReportsPrinterData = New System.Windows.Forms.Label()
        Me.lblLabelsTrayData = New System.Windows.Forms.Label()
        Me.lblEnvelopesTrayData = New System.Windows.Forms.Label()
        Me.lblReportsTrayData = New System.Windows.Forms.Label()
        Me.lblLabelsPrinter = New System.Windows.Forms.Label()
        Me.lblEnvelopesPrinter = New System.Windows.Forms.Label()
        Me.lblReportsPrinter = New System.Windows.Forms.Label()
        Me.lblLabels = New System.Windows.Forms.Label()
        Me.lblEnvelopes = New System.Windows.Forms.Label()
        Me.lblReports = New System.Windows.Forms.Label()
        Me.cboPrintersInstalled = New System.Windows.Forms.ComboBox()
        Me.lblTray = New System.Windows.Forms.Label()
        Me.lblPrinter = New System.Windows.Forms.Label()
        Me.pnlChangeSettings = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblTrayDescription = New System.Windows.Forms.Label()
        Me.cboPaperTray = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_Print_Config = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.pnlPrintSettings.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DS_Print_Config1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeSettings.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuChange})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose, Me.mnuQuery})
        Me.mnuFile.Text = "File"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "Close"
        '
        'mnuQuery
        '
        Me.mnuQuery.Index = 1
        Me.mnuQuery.Text = "Query"
        '
        'mnuChange
        '
        Me.mnuChange.Index = 1
        Me.mnuChange.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuChangeReports, Me.mnuChangeEnvelopes, Me.mnuChangeLabels, Me.MenuItem1, Me.mnuReset, Me.mnuPortaitEnvelopes, Me.mnuDisablePrintMGR})
        Me.mnuChange.Text = "Change"
        '
        'mnuChangeReports
        '
        Me.mnuChangeReports.Index = 0
        Me.mnuChangeReports.Text = "Reports"
        '
        'mnuChangeEnvelopes
        '
        Me.mnuChangeEnvelopes.Index = 1
        Me.mnuChangeEnvelopes.Text = "Envelopes"
        '
        'mnuChangeLabels
        '
        Me.mnuChangeLabels.Index = 2
        Me.mnuChangeLabels.Text = "Labels"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'mnuReset
        '
        Me.mnuReset.Index = 4
        Me.mnuReset.Text = "Reset"
        '
        'mnuPortaitEnvelopes
        '
        Me.mnuPortaitEnvelopes.Index = 5
        Me.mnuPortaitEnvelopes.Text = "Portrait Envelopes"
        '
        'mnuDisablePrintMGR
        '
        Me.mnuDisablePrintMGR.Index = 6
        Me.mnuDisablePrintMGR.Text = "Disable Print Manager"
        '
        'pnlPrintSettings
        '
        Me.pnlPrintSettings.Controls.Add(Me.GroupBox1)
        Me.pnlPrintSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPrintSettings.Location = New System.Drawing.Point(0, 0)
        Me.pnlPrintSettings.Name = "pnlPrintSettings"
        Me.pnlPrintSettings.Size = New System.Drawing.Size(448, 104)
        Me.pnlPrintSettings.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblLabelsTray)
        Me.GroupBox1.Controls.Add(Me.lblEnvelopesTray)
        Me.GroupBox1.Controls.Add(Me.lblReportsTray)
        Me.GroupBox1.Controls.Add(Me.lblChangeTray)
        Me.GroupBox1.Controls.Add(Me.lblChangeType)
        Me.GroupBox1.Controls.Add(Me.lblLabelsPrinterData)
        Me.GroupBox1.Controls.Add(Me.lblEnvelopesPrinterData)
        Me.GroupBox1.Controls.Add(Me.lblReportsPrinterData)
        Me.GroupBox1.Controls.Add(Me.lblLabelsTrayData)
        Me.GroupBox1.Controls.Add(Me.lblEnvelopesTrayData)
        Me.GroupBox1.Controls.Add(Me.lblReportsTrayData)
        Me.GroupBox1.Controls.Add(Me.lblLabelsPrinter)
        Me.GroupBox1.Controls.Add(Me.lblEnvelopesPrinter)
        Me.GroupBox1.Controls.Add(Me.lblReportsPrinter)
        Me.GroupBox1.Controls.Add(Me.lblLabels)
        Me.GroupBox1.Controls.Add(Me.lblEnvelopes)
        Me.GroupBox1.Controls.Add(Me.lblReports)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 104)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Current Print Settings"
        '
        'lblLabelsTray
        '
        Me.lblLabelsTray.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabelsTray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabelsTray.Location = New System.Drawing.Point(336, 72)
        Me.lblLabelsTray.Name = "lblLabelsTray"
        Me.lblLabelsTray.Size = New System.Drawing.Size(104, 23)
        Me.lblLabelsTray.TabIndex = 18
        Me.lblLabelsTray.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnvelopesTray
        '
        Me.lblEnvelopesTray.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnvelopesTray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnvelopesTray.Location = New System.Drawing.Point(336, 48)
        Me.lblEnvelopesTray.Name = "lblEnvelopesTray"
        Me.lblEnvelopesTray.Size = New System.Drawing.Size(104, 23)
        Me.lblEnvelopesTray.TabIndex = 17
        Me.lblEnvelopesTray.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReportsTray
        '
        Me.lblReportsTray.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportsTray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReportsTray.Location = New System.Drawing.Point(336, 24)
        Me.lblReportsTray.Name = "lblReportsTray"
        Me.lblReportsTray.Size = New System.Drawing.Size(104, 23)
        Me.lblReportsTray.TabIndex = 16
        Me.lblReportsTray.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeTray
        '
        Me.lblChangeTray.Location = New System.Drawing.Point(20, 20)
        Me.lblChangeTray.Name = "lblChangeTray"
        Me.lblChangeTray.Size = New System.Drawing.Size(0, 0)
        Me.lblChangeTray.TabIndex = 15
        '
        'lblChangeType
        '
        Me.lblChangeType.Location = New System.Drawing.Point(20, 20)
        Me.lblChangeType.Name = "lblChangeType"
        Me.lblChangeType.Size = New System.Drawing.Size(0, 0)
        Me.lblChangeType.TabIndex = 14
        '
        'lblLabelsPrinterData
        '
        Me.lblLabelsPrinterData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_Config1, "tbl_PRINT_CONFIG.PRINT_LABEL_PRINTER", True))
        Me.lblLabelsPrinterData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabelsPrinterData.Location = New System.Drawing.Point(20, 20)
        Me.lblLabelsPrinterData.Name = "lblLabelsPrinterData"
        Me.lblLabelsPrinterData.Size = New System.Drawing.Size(0, 0)
        Me.lblLabelsPrinterData.TabIndex = 13
        '
        'DS_Print_Config1
        '
        Me.DS_Print_Config1.DataSetName = "DS_Print_Config"
        Me.DS_Print_Config1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_Print_Config1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblEnvelopesPrinterData
        '
        Me.lblEnvelopesPrinterData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_Config1, "tbl_PRINT_CONFIG.PRINT_ENV_PRINTER", True))
        Me.lblEnvelopesPrinterData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnvelopesPrinterData.Location = New System.Drawing.Point(20, 20)
        Me.lblEnvelopesPrinterData.Name = "lblEnvelopesPrinterData"
        Me.lblEnvelopesPrinterData.Size = New System.Drawing.Size(0, 0)
        Me.lblEnvelopesPrinterData.TabIndex = 12
        '
        'lblReportsPrinterData
        '
        Me.lblReportsPrinterData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_Config1, "tbl_PRINT_CONFIG.PRINT_DEFAULT_PRINTER", True))
        Me.lblReportsPrinterData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReportsPrinterData.Location = New System.Drawing.Point(20, 20)
        Me.lblReportsPrinterData.Name = "lblReportsPrinterData"
        Me.lblReportsPrinterData.Size = New System.Drawing.Size(0, 0)
        Me.lblReportsPrinterData.TabIndex = 11
        '
        'lblLabelsTrayData
        '
        Me.lblLabelsTrayData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_Config1, "tbl_PRINT_CONFIG.PRINT_LABEL_TRAY", True))
        Me.lblLabelsTrayData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabelsTrayData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabelsTrayData.Location = New System.Drawing.Point(20, 20)
        Me.lblLabelsTrayData.Name = "lblLabelsTrayData"
        Me.lblLabelsTrayData.Size = New System.Drawing.Size(0, 0)
        Me.lblLabelsTrayData.TabIndex = 10
        Me.lblLabelsTrayData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnvelopesTrayData
        '
        Me.lblEnvelopesTrayData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_Config1, "tbl_PRINT_CONFIG.PRINT_ENV_TRAY", True))
        Me.lblEnvelopesTrayData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnvelopesTrayData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnvelopesTrayData.Location = New System.Drawing.Point(20, 20)
        Me.lblEnvelopesTrayData.Name = "lblEnvelopesTrayData"
        Me.lblEnvelopesTrayData.Size = New System.Drawing.Size(0, 0)
        Me.lblEnvelopesTrayData.TabIndex = 9
        Me.lblEnvelopesTrayData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReportsTrayData
        '
        Me.lblReportsTrayData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_Print_Config1, "tbl_PRINT_CONFIG.PRINT_DEFAULT_TRAY", True))
        Me.lblReportsTrayData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportsTrayData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReportsTrayData.Location = New System.Drawing.Point(20, 20)
        Me.lblReportsTrayData.Name = "lblReportsTrayData"
        Me.lblReportsTrayData.Size = New System.Drawing.Size(0, 0)
        Me.lblReportsTrayData.TabIndex = 8
        Me.lblReportsTrayData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLabelsPrinter
        '
        Me.lblLabelsPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabelsPrinter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabelsPrinter.Location = New System.Drawing.Point(80, 72)
        Me.lblLabelsPrinter.Name = "lblLabelsPrinter"
        Me.lblLabelsPrinter.Size = New System.Drawing.Size(256, 23)
        Me.lblLabelsPrinter.TabIndex = 7
        Me.lblLabelsPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnvelopesPrinter
        '
        Me.lblEnvelopesPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnvelopesPrinter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnvelopesPrinter.Location = New System.Drawing.Point(80, 48)
        Me.lblEnvelopesPrinter.Name = "lblEnvelopesPrinter"
        Me.lblEnvelopesPrinter.Size = New System.Drawing.Size(256, 23)
        Me.lblEnvelopesPrinter.TabIndex = 6
        Me.lblEnvelopesPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReportsPrinter
        '
        Me.lblReportsPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportsPrinter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReportsPrinter.Location = New System.Drawing.Point(80, 24)
        Me.lblReportsPrinter.Name = "lblReportsPrinter"
        Me.lblReportsPrinter.Size = New System.Drawing.Size(256, 23)
        Me.lblReportsPrinter.TabIndex = 5
        Me.lblReportsPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLabels
        '
        Me.lblLabels.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.Location = New System.Drawing.Point(8, 72)
        Me.lblLabels.Name = "lblLabels"
        Me.lblLabels.Size = New System.Drawing.Size(80, 23)
        Me.lblLabels.TabIndex = 4
        Me.lblLabels.Text = "Labels:"
        '
        'lblEnvelopes
        '
        Me.lblEnvelopes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnvelopes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnvelopes.Location = New System.Drawing.Point(8, 48)
        Me.lblEnvelopes.Name = "lblEnvelopes"
        Me.lblEnvelopes.Size = New System.Drawing.Size(80, 23)
        Me.lblEnvelopes.TabIndex = 3
        Me.lblEnvelopes.Text = "Envelopes:"
        '
        'lblReports
        '
        Me.lblReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReports.Location = New System.Drawing.Point(8, 24)
        Me.lblReports.Name = "lblReports"
        Me.lblReports.Size = New System.Drawing.Size(80, 23)
        Me.lblReports.TabIndex = 2
        Me.lblReports.Text = "Reports:"
        '
        'cboPrintersInstalled
        '
        Me.cboPrintersInstalled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPrintersInstalled.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPrintersInstalled.Location = New System.Drawing.Point(64, 24)
        Me.cboPrintersInstalled.Name = "cboPrintersInstalled"
        Me.cboPrintersInstalled.Size = New System.Drawing.Size(376, 24)
        Me.cboPrintersInstalled.TabIndex = 5
        '
        'lblTray
        '
        Me.lblTray.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTray.Location = New System.Drawing.Point(8, 56)
        Me.lblTray.Name = "lblTray"
        Me.lblTray.Size = New System.Drawing.Size(80, 23)
        Me.lblTray.TabIndex = 1
        Me.lblTray.Text = "Printer Tray"
        '
        'lblPrinter
        '
        Me.lblPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrinter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrinter.Location = New System.Drawing.Point(8, 24)
        Me.lblPrinter.Name = "lblPrinter"
        Me.lblPrinter.Size = New System.Drawing.Size(56, 23)
        Me.lblPrinter.TabIndex = 0
        Me.lblPrinter.Text = "Printer"
        '
        'pnlChangeSettings
        '
        Me.pnlChangeSettings.Controls.Add(Me.GroupBox2)
        Me.pnlChangeSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlChangeSettings.Location = New System.Drawing.Point(0, 104)
        Me.pnlChangeSettings.Name = "pnlChangeSettings"
        Me.pnlChangeSettings.Size = New System.Drawing.Size(448, 93)
        Me.pnlChangeSettings.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.lblTrayDescription)
        Me.GroupBox2.Controls.Add(Me.cboPaperTray)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.lblTray)
        Me.GroupBox2.Controls.Add(Me.lblPrinter)
        Me.GroupBox2.Controls.Add(Me.cboPrintersInstalled)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 93)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Change Settings"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(284, 56)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = " Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblTrayDescription
        '
        Me.lblTrayDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrayDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTrayDescription.Location = New System.Drawing.Point(8, 85)
        Me.lblTrayDescription.Name = "lblTrayDescription"
        Me.lblTrayDescription.Size = New System.Drawing.Size(432, 50)
        Me.lblTrayDescription.TabIndex = 8
        Me.lblTrayDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPaperTray
        '
        Me.cboPaperTray.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaperTray.Items.AddRange(New Object() {"Auto", "Cassette", "Envelope", "EnvManual", "LargeCapacity", "LargeFmt", "Lower", "Manual", "Middle", "SmallFmt", "Tractor", "Upper"})
        Me.cboPaperTray.Location = New System.Drawing.Point(88, 56)
        Me.cboPaperTray.Name = "cboPaperTray"
        Me.cboPaperTray.Size = New System.Drawing.Size(192, 24)
        Me.cboPaperTray.TabIndex = 7
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(360, 56)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Apply"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_Print_Config
        '
        Me.DA_Print_Config.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_Print_Config.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_Print_Config.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_Print_Config.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_PRINT_CONFIG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_PRINTER", "PRINT_DEFAULT_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_DEFAULT_TRAY", "PRINT_DEFAULT_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ENV_PRINTER", "PRINT_ENV_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_ENV_TRAY", "PRINT_ENV_TRAY"), New System.Data.Common.DataColumnMapping("PRINT_ID", "PRINT_ID"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_PRINTER", "PRINT_LABEL_PRINTER"), New System.Data.Common.DataColumnMapping("PRINT_LABEL_TRAY", "PRINT_LABEL_TRAY")})})
        Me.DA_Print_Config.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_PRINT_CONFIG WHERE (PRINT_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_PRINT_CONFIG(PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_ID, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY FROM tbl_PRINT_CONFIG"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_PRINT_CONFIG SET PRINT_DEFAULT_PRINTER = ?, PRINT_DEFAULT_TRAY = ?, PRINT_ENV_PRINTER = ?, PRINT_ENV_TRAY = ?, PRINT_LABEL_PRINTER = ?, PRINT_LABEL_TRAY = ? WHERE (PRINT_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_DEFAULT_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_DEFAULT_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_DEFAULT_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_ENV_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_ENV_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_ENV_TRAY"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_PRINTER", System.Data.OleDb.OleDbType.VarWChar, 100, "PRINT_LABEL_PRINTER"), New System.Data.OleDb.OleDbParameter("PRINT_LABEL_TRAY", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_LABEL_TRAY"), New System.Data.OleDb.OleDbParameter("Original_PRINT_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'PrintConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 197)
        Me.Controls.Add(Me.pnlChangeSettings)
        Me.Controls.Add(Me.pnlPrintSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "PrintConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printer Configuration"
        Me.ControlBox = False
        Me.pnlPrintSettings.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DS_Print_Config1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChangeSettings.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
