<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSetManager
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
    Friend WithEvents TCMain As System.Windows.Forms.TabControl
    Friend WithEvents DETpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents DETpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents DETtxtQTY As System.Windows.Forms.TextBox
    Friend WithEvents DETlblQTY As System.Windows.Forms.Label
    Friend WithEvents DETcboReportType As System.Windows.Forms.ComboBox
    Friend WithEvents DETlblReportType As System.Windows.Forms.Label
    Friend WithEvents DETcolQTY As System.Windows.Forms.ColumnHeader
    Friend WithEvents DETcolReportName As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents SUMpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents SUMsplBase1Base2 As System.Windows.Forms.Splitter
    Friend WithEvents SUMpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents SUMbtnDetails As System.Windows.Forms.Button
    Friend WithEvents SUMbtnCreateNew As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents SUMbtnDelete As System.Windows.Forms.Button
    Friend WithEvents DETbtnAdd As System.Windows.Forms.Button
    Friend WithEvents DETbtnRemove As System.Windows.Forms.Button
    Friend WithEvents btnSaveName As System.Windows.Forms.Button
    Friend WithEvents TPSetView As System.Windows.Forms.TabPage
    Friend WithEvents TPSetDetail As System.Windows.Forms.TabPage
    Friend WithEvents DETlvwSetDetail As System.Windows.Forms.ListView
    Friend WithEvents DETcolSetID As System.Windows.Forms.ColumnHeader
    Friend WithEvents DETcolSetName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblSetName As System.Windows.Forms.Label
    Friend WithEvents txtSetName As System.Windows.Forms.TextBox
    Friend WithEvents DA_tbl_TEMPLATE_PRINT_SET As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TEMPLATE_PRINT_SET1 As TowAdmin.DS_tbl_TEMPLATE_PRINT_SET
    Friend WithEvents DS_tbl_TEMPLATE_PRINT_SET2 As TowAdmin.DS_tbl_TEMPLATE_PRINT_SET
    Friend WithEvents SUMlvwSetSummary As System.Windows.Forms.ListView
    Friend WithEvents SUMcolSetName As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintSetManager))
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.TCMain = New System.Windows.Forms.TabControl()
        Me.TPSetView = New System.Windows.Forms.TabPage()
        Me.SUMpnlBase2 = New System.Windows.Forms.Panel()
        Me.SUMsplBase1Base2 = New System.Windows.Forms.Splitter()
        Me.SUMpnlBase1 = New System.Windows.Forms.Panel()
        Me.SUMbtnDelete = New System.Windows.Forms.Button()
        Me.SUMbtnCreateNew = New System.Windows.Forms.Button()
        Me.SUMbtnDetails = New System.Windows.Forms.Button()
        Me.SUMlvwSetSummary = New System.Windows.Forms.ListView()
        Me.SUMcolSetName = New System.Windows.Forms.ColumnHeader()
        Me.TPSetDetail = New System.Windows.Forms.TabPage()
        Me.DETpnlBase2 = New System.Windows.Forms.Panel()
        Me.DETbtnRemove = New System.Windows.Forms.Button()
        Me.DETbtnAdd = New System.Windows.Forms.Button()
        Me.DETtxtQTY = New System.Windows.Forms.TextBox()
        Me.DETlblQTY = New System.Windows.Forms.Label()
        Me.DETcboReportType = New System.Windows.Forms.ComboBox()
        Me.DETlblReportType = New System.Windows.Forms.Label()
        Me.DETpnlBase1 = New System.Windows.Forms.Panel()
        Me.DETlvwSetDetail = New System.Windows.Forms.ListView()
        Me.DETcolSetID = New System.Windows.Forms.ColumnHeader()
        Me.DETcolSetName = New System.Windows.Forms.ColumnHeader()
        Me.DETcolReportName = New System.Windows.Forms.ColumnHeader()
        Me.DETcolQTY = New System.Windows.Forms.ColumnHeader()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblSetName = New System.Windows.Forms.Label()
        Me.txtSetName = New System.Windows.Forms.TextBox()
        Me.btnSaveName = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_TEMPLATE_PRINT_SET = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_TEMPLATE_PRINT_SET1 = New TowAdmin.DS_tbl_TEMPLATE_PRINT_SET()
        Me.DS_tbl_TEMPLATE_PRINT_SET2 = New TowAdmin.DS_tbl_TEMPLATE_PRINT_SET()
        Me.pnlBase1.SuspendLayout()
        Me.TCMain.SuspendLayout()
        Me.TPSetView.SuspendLayout()
        Me.SUMpnlBase1.SuspendLayout()
        Me.TPSetDetail.SuspendLayout()
        Me.DETpnlBase2.SuspendLayout()
        Me.DETpnlBase1.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        CType(Me.DS_tbl_TEMPLATE_PRINT_SET1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_PRINT_SET2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.TCMain)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(504, 216)
        Me.pnlBase1.TabIndex = 0
        '
        'TCMain
        '
        Me.TCMain.Controls.Add(Me.TPSetView)
        Me.TCMain.Controls.Add(Me.TPSetDetail)
        Me.TCMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCMain.Location = New System.Drawing.Point(0, 0)
        Me.TCMain.Name = "TCMain"
        Me.TCMain.SelectedIndex = 0
        Me.TCMain.Size = New System.Drawing.Size(504, 216)
        Me.TCMain.TabIndex = 0
        '
        'TPSetView
        '
        Me.TPSetView.Controls.Add(Me.SUMpnlBase2)
        Me.TPSetView.Controls.Add(Me.SUMsplBase1Base2)
        Me.TPSetView.Controls.Add(Me.SUMpnlBase1)
        Me.TPSetView.Location = New System.Drawing.Point(4, 22)
        Me.TPSetView.Name = "TPSetView"
        Me.TPSetView.Size = New System.Drawing.Size(496, 190)
        Me.TPSetView.TabIndex = 0
        Me.TPSetView.Text = "Existing Print Sets"
        '
        'SUMpnlBase2
        '
        Me.SUMpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SUMpnlBase2.Location = New System.Drawing.Point(0, 227)
        Me.SUMpnlBase2.Name = "SUMpnlBase2"
        Me.SUMpnlBase2.Size = New System.Drawing.Size(496, 0)
        Me.SUMpnlBase2.TabIndex = 3
        '
        'SUMsplBase1Base2
        '
        Me.SUMsplBase1Base2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SUMsplBase1Base2.Location = New System.Drawing.Point(0, 224)
        Me.SUMsplBase1Base2.Name = "SUMsplBase1Base2"
        Me.SUMsplBase1Base2.Size = New System.Drawing.Size(496, 3)
        Me.SUMsplBase1Base2.TabIndex = 2
        Me.SUMsplBase1Base2.TabStop = False
        '
        'SUMpnlBase1
        '
        Me.SUMpnlBase1.Controls.Add(Me.SUMbtnDelete)
        Me.SUMpnlBase1.Controls.Add(Me.SUMbtnCreateNew)
        Me.SUMpnlBase1.Controls.Add(Me.SUMbtnDetails)
        Me.SUMpnlBase1.Controls.Add(Me.SUMlvwSetSummary)
        Me.SUMpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SUMpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.SUMpnlBase1.Name = "SUMpnlBase1"
        Me.SUMpnlBase1.Size = New System.Drawing.Size(496, 224)
        Me.SUMpnlBase1.TabIndex = 1
        '
        'SUMbtnDelete
        '
        Me.SUMbtnDelete.ForeColor = System.Drawing.Color.Navy
        Me.SUMbtnDelete.Image = CType(resources.GetObject("SUMbtnDelete.Image"), System.Drawing.Image)
        Me.SUMbtnDelete.Location = New System.Drawing.Point(418, 161)
        Me.SUMbtnDelete.Name = "SUMbtnDelete"
        Me.SUMbtnDelete.Size = New System.Drawing.Size(75, 26)
        Me.SUMbtnDelete.TabIndex = 4
        Me.SUMbtnDelete.Text = "Delete"
        Me.SUMbtnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SUMbtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'SUMbtnCreateNew
        '
        Me.SUMbtnCreateNew.ForeColor = System.Drawing.Color.Navy
        Me.SUMbtnCreateNew.Location = New System.Drawing.Point(384, 3)
        Me.SUMbtnCreateNew.Name = "SUMbtnCreateNew"
        Me.SUMbtnCreateNew.Size = New System.Drawing.Size(104, 26)
        Me.SUMbtnCreateNew.TabIndex = 3
        Me.SUMbtnCreateNew.Text = "Create New Set"
        '
        'SUMbtnDetails
        '
        Me.SUMbtnDetails.ForeColor = System.Drawing.Color.Navy
        Me.SUMbtnDetails.Location = New System.Drawing.Point(238, 3)
        Me.SUMbtnDetails.Name = "SUMbtnDetails"
        Me.SUMbtnDetails.Size = New System.Drawing.Size(104, 26)
        Me.SUMbtnDetails.TabIndex = 2
        Me.SUMbtnDetails.Text = "View Set Details"
        '
        'SUMlvwSetSummary
        '
        Me.SUMlvwSetSummary.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SUMcolSetName})
        Me.SUMlvwSetSummary.Dock = System.Windows.Forms.DockStyle.Left
        Me.SUMlvwSetSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SUMlvwSetSummary.FullRowSelect = True
        Me.SUMlvwSetSummary.GridLines = True
        Me.SUMlvwSetSummary.Location = New System.Drawing.Point(0, 0)
        Me.SUMlvwSetSummary.MultiSelect = False
        Me.SUMlvwSetSummary.Name = "SUMlvwSetSummary"
        Me.SUMlvwSetSummary.Size = New System.Drawing.Size(232, 224)
        Me.SUMlvwSetSummary.TabIndex = 1
        Me.SUMlvwSetSummary.TabStop = False
        Me.SUMlvwSetSummary.UseCompatibleStateImageBehavior = False
        Me.SUMlvwSetSummary.View = System.Windows.Forms.View.Details
        '
        'SUMcolSetName
        '
        Me.SUMcolSetName.Text = "PRINT SET NAME"
        Me.SUMcolSetName.Width = 200
        '
        'TPSetDetail
        '
        Me.TPSetDetail.Controls.Add(Me.DETpnlBase2)
        Me.TPSetDetail.Controls.Add(Me.DETpnlBase1)
        Me.TPSetDetail.Location = New System.Drawing.Point(4, 22)
        Me.TPSetDetail.Name = "TPSetDetail"
        Me.TPSetDetail.Size = New System.Drawing.Size(496, 190)
        Me.TPSetDetail.TabIndex = 1
        Me.TPSetDetail.Text = "Print Set Details"
        '
        'DETpnlBase2
        '
        Me.DETpnlBase2.Controls.Add(Me.DETtxtQTY)
        Me.DETpnlBase2.Controls.Add(Me.DETcboReportType)
        Me.DETpnlBase2.Controls.Add(Me.DETbtnRemove)
        Me.DETpnlBase2.Controls.Add(Me.DETbtnAdd)
        Me.DETpnlBase2.Controls.Add(Me.DETlblQTY)
        Me.DETpnlBase2.Controls.Add(Me.DETlblReportType)
        Me.DETpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETpnlBase2.Enabled = False
        Me.DETpnlBase2.Location = New System.Drawing.Point(0, 128)
        Me.DETpnlBase2.Name = "DETpnlBase2"
        Me.DETpnlBase2.Size = New System.Drawing.Size(496, 62)
        Me.DETpnlBase2.TabIndex = 2
        '
        'DETbtnRemove
        '
        Me.DETbtnRemove.ForeColor = System.Drawing.Color.Navy
        Me.DETbtnRemove.Image = CType(resources.GetObject("DETbtnRemove.Image"), System.Drawing.Image)
        Me.DETbtnRemove.Location = New System.Drawing.Point(8, 33)
        Me.DETbtnRemove.Name = "DETbtnRemove"
        Me.DETbtnRemove.Size = New System.Drawing.Size(136, 26)
        Me.DETbtnRemove.TabIndex = 8
        Me.DETbtnRemove.Text = "Remove From Set"
        Me.DETbtnRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DETbtnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DETbtnAdd
        '
        Me.DETbtnAdd.ForeColor = System.Drawing.Color.Navy
        Me.DETbtnAdd.Image = CType(resources.GetObject("DETbtnAdd.Image"), System.Drawing.Image)
        Me.DETbtnAdd.Location = New System.Drawing.Point(392, 33)
        Me.DETbtnAdd.Name = "DETbtnAdd"
        Me.DETbtnAdd.Size = New System.Drawing.Size(96, 26)
        Me.DETbtnAdd.TabIndex = 7
        Me.DETbtnAdd.Text = "Add to Set"
        Me.DETbtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DETtxtQTY
        '
        Me.DETtxtQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETtxtQTY.Location = New System.Drawing.Point(432, 8)
        Me.DETtxtQTY.Name = "DETtxtQTY"
        Me.DETtxtQTY.Size = New System.Drawing.Size(56, 22)
        Me.DETtxtQTY.TabIndex = 6
        Me.DETtxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DETlblQTY
        '
        Me.DETlblQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblQTY.Location = New System.Drawing.Point(383, 8)
        Me.DETlblQTY.Name = "DETlblQTY"
        Me.DETlblQTY.Size = New System.Drawing.Size(50, 23)
        Me.DETlblQTY.TabIndex = 10
        Me.DETlblQTY.Text = "QTY"
        Me.DETlblQTY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DETcboReportType
        '
        Me.DETcboReportType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETcboReportType.Location = New System.Drawing.Point(64, 8)
        Me.DETcboReportType.Name = "DETcboReportType"
        Me.DETcboReportType.Size = New System.Drawing.Size(320, 21)
        Me.DETcboReportType.TabIndex = 5
        '
        'DETlblReportType
        '
        Me.DETlblReportType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlblReportType.Location = New System.Drawing.Point(8, 8)
        Me.DETlblReportType.Name = "DETlblReportType"
        Me.DETlblReportType.Size = New System.Drawing.Size(56, 23)
        Me.DETlblReportType.TabIndex = 8
        Me.DETlblReportType.Text = "Report:"
        Me.DETlblReportType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DETpnlBase1
        '
        Me.DETpnlBase1.Controls.Add(Me.DETlvwSetDetail)
        Me.DETpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DETpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.DETpnlBase1.Name = "DETpnlBase1"
        Me.DETpnlBase1.Size = New System.Drawing.Size(496, 128)
        Me.DETpnlBase1.TabIndex = 0
        '
        'DETlvwSetDetail
        '
        Me.DETlvwSetDetail.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DETcolSetID, Me.DETcolSetName, Me.DETcolReportName, Me.DETcolQTY})
        Me.DETlvwSetDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DETlvwSetDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DETlvwSetDetail.FullRowSelect = True
        Me.DETlvwSetDetail.GridLines = True
        Me.DETlvwSetDetail.Location = New System.Drawing.Point(0, 0)
        Me.DETlvwSetDetail.MultiSelect = False
        Me.DETlvwSetDetail.Name = "DETlvwSetDetail"
        Me.DETlvwSetDetail.Size = New System.Drawing.Size(496, 128)
        Me.DETlvwSetDetail.TabIndex = 1
        Me.DETlvwSetDetail.TabStop = False
        Me.DETlvwSetDetail.UseCompatibleStateImageBehavior = False
        Me.DETlvwSetDetail.View = System.Windows.Forms.View.Details
        '
        'DETcolSetID
        '
        Me.DETcolSetID.Text = "SET ID"
        Me.DETcolSetID.Width = 0
        '
        'DETcolSetName
        '
        Me.DETcolSetName.Text = "PRINT SET NAME"
        Me.DETcolSetName.Width = 200
        '
        'DETcolReportName
        '
        Me.DETcolReportName.Text = "REPORT"
        Me.DETcolReportName.Width = 225
        '
        'DETcolQTY
        '
        Me.DETcolQTY.Text = "QTY"
        Me.DETcolQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DETcolQTY.Width = 40
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Controls.Add(Me.lblSetName)
        Me.pnlBase2.Controls.Add(Me.txtSetName)
        Me.pnlBase2.Controls.Add(Me.btnSaveName)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase2.Location = New System.Drawing.Point(0, 216)
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(504, 37)
        Me.pnlBase2.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(422, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = " Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblSetName
        '
        Me.lblSetName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetName.Location = New System.Drawing.Point(8, 7)
        Me.lblSetName.Name = "lblSetName"
        Me.lblSetName.Size = New System.Drawing.Size(112, 23)
        Me.lblSetName.TabIndex = 12
        Me.lblSetName.Text = "Print Set Name"
        Me.lblSetName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetName
        '
        Me.txtSetName.Enabled = False
        Me.txtSetName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetName.Location = New System.Drawing.Point(120, 7)
        Me.txtSetName.Name = "txtSetName"
        Me.txtSetName.Size = New System.Drawing.Size(176, 22)
        Me.txtSetName.TabIndex = 9
        Me.txtSetName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSaveName
        '
        Me.btnSaveName.ForeColor = System.Drawing.Color.Navy
        Me.btnSaveName.Location = New System.Drawing.Point(302, 5)
        Me.btnSaveName.Name = "btnSaveName"
        Me.btnSaveName.Size = New System.Drawing.Size(104, 26)
        Me.btnSaveName.TabIndex = 10
        Me.btnSaveName.Text = "Save Set Name"
        Me.btnSaveName.Visible = False
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_TEMPLATE_PRINT_SET
        '
        Me.DA_tbl_TEMPLATE_PRINT_SET.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_TEMPLATE_PRINT_SET.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_TEMPLATE_PRINT_SET.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_TEMPLATE_PRINT_SET.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_TEMPLATE_PRINT_SET", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PRINT_SET_ID", "PRINT_SET_ID"), New System.Data.Common.DataColumnMapping("PRINT_SET_NAME", "PRINT_SET_NAME"), New System.Data.Common.DataColumnMapping("PRINT_SET_QTY", "PRINT_SET_QTY"), New System.Data.Common.DataColumnMapping("PRINT_SET_REPORT_NAME", "PRINT_SET_REPORT_NAME")})})
        Me.DA_tbl_TEMPLATE_PRINT_SET.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_TEMPLATE_PRINT_SET WHERE (PRINT_SET_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PRINT_SET_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_SET_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_TEMPLATE_PRINT_SET(PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_SET_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_NAME"), New System.Data.OleDb.OleDbParameter("PRINT_SET_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_SET_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_SET_REPORT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_REPORT_NAME")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_TEMPLATE_PRINT_SET SET PRINT_SET_NAME = ?, PRINT_SET_QTY = ?, PRINT_SET_REPORT_NAME = ? WHERE (PRINT_SET_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PRINT_SET_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_NAME"), New System.Data.OleDb.OleDbParameter("PRINT_SET_QTY", System.Data.OleDb.OleDbType.[Integer], 0, "PRINT_SET_QTY"), New System.Data.OleDb.OleDbParameter("PRINT_SET_REPORT_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "PRINT_SET_REPORT_NAME"), New System.Data.OleDb.OleDbParameter("Original_PRINT_SET_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRINT_SET_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DS_tbl_TEMPLATE_PRINT_SET1
        '
        Me.DS_tbl_TEMPLATE_PRINT_SET1.DataSetName = "DS_tbl_TEMPLATE_PRINT_SET"
        Me.DS_tbl_TEMPLATE_PRINT_SET1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_PRINT_SET1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS_tbl_TEMPLATE_PRINT_SET2
        '
        Me.DS_tbl_TEMPLATE_PRINT_SET2.DataSetName = "DS_tbl_TEMPLATE_PRINT_SET"
        Me.DS_tbl_TEMPLATE_PRINT_SET2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_TEMPLATE_PRINT_SET2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PrintSetManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 253)
        Me.Controls.Add(Me.pnlBase2)
        Me.Controls.Add(Me.pnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintSetManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Set Manager"
        Me.ControlBox = False
        Me.pnlBase1.ResumeLayout(False)
        Me.TCMain.ResumeLayout(False)
        Me.TPSetView.ResumeLayout(False)
        Me.SUMpnlBase1.ResumeLayout(False)
        Me.TPSetDetail.ResumeLayout(False)
        Me.DETpnlBase2.ResumeLayout(False)
        Me.DETpnlBase2.PerformLayout()
        Me.DETpnlBase1.ResumeLayout(False)
        Me.pnlBase2.ResumeLayout(False)
        Me.pnlBase2.PerformLayout()
        CType(Me.DS_tbl_TEMPLATE_PRINT_SET1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_tbl_TEMPLATE_PRINT_SET2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
