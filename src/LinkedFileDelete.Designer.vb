<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LinkedFileDelete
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
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_LINKED_FILES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblFileLocationData As System.Windows.Forms.Label
    Friend WithEvents DS_tbl_LINKED_FILES1 As TowAdmin.DS_tbl_LINKED_FILES
    Friend WithEvents lblFileNameData As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LinkedFileDelete))
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_LINKED_FILES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.lblFileLocationData = New System.Windows.Forms.Label()
        Me.lblFileNameData = New System.Windows.Forms.Label()
        Me.DS_tbl_LINKED_FILES1 = New TowAdmin.DS_tbl_LINKED_FILES()
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 16
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 17
        Me.btnYes.Text = "Yes"
        '
        'lblProceed
        '
        Me.lblProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProceed.ForeColor = System.Drawing.Color.Maroon
        Me.lblProceed.Location = New System.Drawing.Point(12, 85)
        Me.lblProceed.Name = "lblProceed"
        Me.lblProceed.Size = New System.Drawing.Size(304, 32)
        Me.lblProceed.TabIndex = 22
        Me.lblProceed.Text = "ARE YOU SURE YOU WANT TO PROCEED? (FILE WILL CONTINUE TO EXIST)"
        Me.lblProceed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarning.Location = New System.Drawing.Point(12, 9)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(304, 16)
        Me.lblWarning.TabIndex = 21
        Me.lblWarning.Text = "YOU ARE ABOUT TO REMOVE THIS LINK:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.Navy
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(12, 31)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(304, 48)
        Me.lblInvoiceNumber.TabIndex = 18
        Me.lblInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_LINKED_FILES
        '
        Me.DA_tbl_LINKED_FILES.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_LINKED_FILES.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_LINKED_FILES.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_LINKED_FILES.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_LINKED_FILES", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("LINKED_FILE_ID", "LINKED_FILE_ID"), New System.Data.Common.DataColumnMapping("LINKED_FILE_INVOICE_NUMBER", "LINKED_FILE_INVOICE_NUMBER"), New System.Data.Common.DataColumnMapping("LINKED_FILE_LOCATION", "LINKED_FILE_LOCATION"), New System.Data.Common.DataColumnMapping("LINKED_FILE_NAME", "LINKED_FILE_NAME"), New System.Data.Common.DataColumnMapping("LINKED_FILE_TYPE", "LINKED_FILE_TYPE")})})
        Me.DA_tbl_LINKED_FILES.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_LINKED_FILES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (LINKED_FILE_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_LINKED_FILES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      " &
    "   (LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE" &
    "_TYPE)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALUES        (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT        LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION" &
    ", LINKED_FILE_NAME, LINKED_FILE_TYPE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tbl_LINKED_FILES"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE       tbl_LINKED_FILES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                LINKED_FILE_I" &
    "NVOICE_NUMBER = ?, LINKED_FILE_LOCATION = ?, LINKED_FILE_NAME = ?, LINKED_FILE_" &
    "TYPE = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (LINKED_FILE_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("LINKED_FILE_INVOICE_NUMBER", System.Data.OleDb.OleDbType.VarWChar, 50, "LINKED_FILE_INVOICE_NUMBER"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_LOCATION", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_LOCATION"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_NAME", System.Data.OleDb.OleDbType.VarWChar, 255, "LINKED_FILE_NAME"), New System.Data.OleDb.OleDbParameter("LINKED_FILE_TYPE", System.Data.OleDb.OleDbType.VarWChar, 20, "LINKED_FILE_TYPE"), New System.Data.OleDb.OleDbParameter("Original_LINKED_FILE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LINKED_FILE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'lblFileLocationData
        '
        Me.lblFileLocationData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES.LINKED_FILE_LOCATION", True))
        Me.lblFileLocationData.Location = New System.Drawing.Point(20, 20)
        Me.lblFileLocationData.Name = "lblFileLocationData"
        Me.lblFileLocationData.Size = New System.Drawing.Size(0, 0)
        Me.lblFileLocationData.TabIndex = 23
        '
        'lblFileNameData
        '
        Me.lblFileNameData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES.LINKED_FILE_NAME", True))
        Me.lblFileNameData.Location = New System.Drawing.Point(20, 20)
        Me.lblFileNameData.Name = "lblFileNameData"
        Me.lblFileNameData.Size = New System.Drawing.Size(0, 0)
        Me.lblFileNameData.TabIndex = 24
        '
        'DS_tbl_LINKED_FILES1
        '
        Me.DS_tbl_LINKED_FILES1.DataSetName = "DS_tbl_LINKED_FILES"
        Me.DS_tbl_LINKED_FILES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LinkedFileDelete
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.lblFileNameData)
        Me.Controls.Add(Me.lblFileLocationData)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblInvoiceNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LinkedFileDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remove Linked File"
        Me.ControlBox = False
        CType(Me.DS_tbl_LINKED_FILES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
