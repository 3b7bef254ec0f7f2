<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class INTFavoriteDelete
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

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblProceed As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents lblFavoriteID As System.Windows.Forms.Label
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_INT_Favorite1 As TowAdmin.DS_INT_Favorite
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(INTFavoriteDelete))
        Me.lblURL = New System.Windows.Forms.Label()
        Me.DS_INT_Favorite1 = New TowAdmin.DS_INT_Favorite()
        Me.lblFavoriteID = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.lblProceed = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        CType(Me.DS_INT_Favorite1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblURL
        '
        Me.lblURL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_INT_Favorite1, "tbl_FAVORITE.FAVORITE_URL", True))
        Me.lblURL.Location = New System.Drawing.Point(24, 24)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(0, 0)
        Me.lblURL.TabIndex = 25
        Me.lblURL.Text = "lblDescription"
        '
        'DS_INT_Favorite1
        '
        Me.DS_INT_Favorite1.DataSetName = "DS_INT_Favorite"
        Me.DS_INT_Favorite1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_INT_Favorite1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblFavoriteID
        '
        Me.lblFavoriteID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_INT_Favorite1, "tbl_FAVORITE.FAVORITE_ID", True))
        Me.lblFavoriteID.Location = New System.Drawing.Point(24, 24)
        Me.lblFavoriteID.Name = "lblFavoriteID"
        Me.lblFavoriteID.Size = New System.Drawing.Size(0, 0)
        Me.lblFavoriteID.TabIndex = 24
        '
        'lblName
        '
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_INT_Favorite1, "tbl_FAVORITE.FAVORITE_NAME", True))
        Me.lblName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblName.ForeColor = System.Drawing.Color.Navy
        Me.lblName.Location = New System.Drawing.Point(12, 31)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(304, 48)
        Me.lblName.TabIndex = 23
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.Navy
        Me.btnNo.Location = New System.Drawing.Point(241, 120)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 26)
        Me.btnNo.TabIndex = 19
        Me.btnNo.Text = "No"
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.Navy
        Me.btnYes.Location = New System.Drawing.Point(12, 120)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 26)
        Me.btnYes.TabIndex = 20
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
        Me.lblWarning.TabIndex = 21
        Me.lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS FAVORITE:"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_FAVORITE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("FAVORITE_ID", "FAVORITE_ID"), New System.Data.Common.DataColumnMapping("FAVORITE_NAME", "FAVORITE_NAME"), New System.Data.Common.DataColumnMapping("FAVORITE_URL", "FAVORITE_URL")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_FAVORITE WHERE (FAVORITE_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_FAVORITE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FAVORITE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_FAVORITE(FAVORITE_NAME, FAVORITE_URL) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("FAVORITE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "FAVORITE_NAME"), New System.Data.OleDb.OleDbParameter("FAVORITE_URL", System.Data.OleDb.OleDbType.VarWChar, 255, "FAVORITE_URL")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT FAVORITE_ID, FAVORITE_NAME, FAVORITE_URL FROM tbl_FAVORITE"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_FAVORITE SET FAVORITE_NAME = ?, FAVORITE_URL = ? WHERE (FAVORITE_ID = " & _
    "?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("FAVORITE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "FAVORITE_NAME"), New System.Data.OleDb.OleDbParameter("FAVORITE_URL", System.Data.OleDb.OleDbType.VarWChar, 255, "FAVORITE_URL"), New System.Data.OleDb.OleDbParameter("Original_FAVORITE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FAVORITE_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'INTFavoriteDelete
        '
        Me.AcceptButton = Me.btnNo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 155)
        Me.Controls.Add(Me.lblURL)
        Me.Controls.Add(Me.lblFavoriteID)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblProceed)
        Me.Controls.Add(Me.lblWarning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "INTFavoriteDelete"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Favorite URL"
        Me.ControlBox = False
        CType(Me.DS_INT_Favorite1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
