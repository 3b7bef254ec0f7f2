Partial Public Class CompanyInfo
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As TowAdmin.DS_tbl_COMPANY_INFO
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCOMPANY_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtCOMPANY_PHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtCOMPANY_FAX As System.Windows.Forms.TextBox
    Friend WithEvents txtSTREET_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtSTREET_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtSTREET_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtSTREET_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtMAILING_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtMAILING_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtMAILING_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtMAILING_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtCOMPANY_COUNTY As System.Windows.Forms.TextBox
    Friend WithEvents txtCOMPANY_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtTAX_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtTAX_RATE As System.Windows.Forms.TextBox
    Friend WithEvents txtBASE_RATE As System.Windows.Forms.TextBox
    Friend WithEvents txtMILEAGE_RATE As System.Windows.Forms.TextBox
    Friend WithEvents txtLATE_FEE As System.Windows.Forms.TextBox
    Friend WithEvents txtFINANCE_CHARGE As System.Windows.Forms.TextBox
    Friend WithEvents txtAUTHORIZED_AGENT As System.Windows.Forms.TextBox
    Friend WithEvents txtRTTO As System.Windows.Forms.TextBox
    Friend WithEvents txtAUCTION_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtAUCTION_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtAUCTION_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtAUCTION_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtAUCTION_TIME As System.Windows.Forms.TextBox
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button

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
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCOMPANY_NAME = New System.Windows.Forms.TextBox()
        Me.txtCOMPANY_PHONE = New System.Windows.Forms.TextBox()
        Me.txtCOMPANY_FAX = New System.Windows.Forms.TextBox()
        Me.txtSTREET_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtSTREET_CITY = New System.Windows.Forms.TextBox()
        Me.txtSTREET_STATE = New System.Windows.Forms.TextBox()
        Me.txtSTREET_ZIP = New System.Windows.Forms.TextBox()
        Me.txtMAILING_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtMAILING_CITY = New System.Windows.Forms.TextBox()
        Me.txtMAILING_STATE = New System.Windows.Forms.TextBox()
        Me.txtMAILING_ZIP = New System.Windows.Forms.TextBox()
        Me.txtCOMPANY_COUNTY = New System.Windows.Forms.TextBox()
        Me.txtCOMPANY_STATE = New System.Windows.Forms.TextBox()
        Me.txtTAX_ID = New System.Windows.Forms.TextBox()
        Me.txtTAX_RATE = New System.Windows.Forms.TextBox()
        Me.txtBASE_RATE = New System.Windows.Forms.TextBox()
        Me.txtMILEAGE_RATE = New System.Windows.Forms.TextBox()
        Me.txtLATE_FEE = New System.Windows.Forms.TextBox()
        Me.txtFINANCE_CHARGE = New System.Windows.Forms.TextBox()
        Me.txtAUTHORIZED_AGENT = New System.Windows.Forms.TextBox()
        Me.txtRTTO = New System.Windows.Forms.TextBox()
        Me.txtAUCTION_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtAUCTION_CITY = New System.Windows.Forms.TextBox()
        Me.txtAUCTION_STATE = New System.Windows.Forms.TextBox()
        Me.txtAUCTION_ZIP = New System.Windows.Forms.TextBox()
        Me.txtAUCTION_TIME = New System.Windows.Forms.TextBox()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.btnNavPrev = New System.Windows.Forms.Button()
        Me.btnNavNext = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DA_tbl_COMPANY_INFO: companies are changed and removed here, never added
        '
        Me.DA_tbl_COMPANY_INFO.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_COMPANY_INFO.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_COMPANY_INFO.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_COMPANY_INFO.TableMappings.Add("Table", "tbl_COMPANY_INFO")
        Me.OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_COMPANY_INFO SET COMPANY_NAME = ?, COMPANY_PHONE = ?, COMPANY_FAX = ?, STREET_ADDRESS = ?, STREET_CITY = ?, STREET_STATE = ?, STREET_ZIP = ?, MAILING_ADDRESS = ?, MAILING_CITY = ?, MAILING_STATE = ?, MAILING_ZIP = ?, COMPANY_COUNTY = ?, COMPANY_STATE = ?, TAX_ID = ?, TAX_RATE = ?, BASE_RATE = ?, MILEAGE_RATE = ?, LATE_FEE = ?, FINANCE_CHARGE = ?, AUTHORIZED_AGENT = ?, RTTO = ?, AUCTION_ADDRESS = ?, AUCTION_CITY = ?, AUCTION_STATE = ?, AUCTION_ZIP = ?, AUCTION_TIME = ? WHERE (COMPANY_NAME = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_NAME"), New System.Data.OleDb.OleDbParameter("COMPANY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_PHONE"), New System.Data.OleDb.OleDbParameter("COMPANY_FAX", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_FAX"), New System.Data.OleDb.OleDbParameter("STREET_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ADDRESS"), New System.Data.OleDb.OleDbParameter("STREET_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_CITY"), New System.Data.OleDb.OleDbParameter("STREET_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_STATE"), New System.Data.OleDb.OleDbParameter("STREET_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "STREET_ZIP"), New System.Data.OleDb.OleDbParameter("MAILING_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ADDRESS"), New System.Data.OleDb.OleDbParameter("MAILING_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_CITY"), New System.Data.OleDb.OleDbParameter("MAILING_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_STATE"), New System.Data.OleDb.OleDbParameter("MAILING_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "MAILING_ZIP"), New System.Data.OleDb.OleDbParameter("COMPANY_COUNTY", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_COUNTY"), New System.Data.OleDb.OleDbParameter("COMPANY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "COMPANY_STATE"), New System.Data.OleDb.OleDbParameter("TAX_ID", System.Data.OleDb.OleDbType.VarWChar, 50, "TAX_ID"), New System.Data.OleDb.OleDbParameter("TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "TAX_RATE"), New System.Data.OleDb.OleDbParameter("BASE_RATE", System.Data.OleDb.OleDbType.[Single], 0, "BASE_RATE"), New System.Data.OleDb.OleDbParameter("MILEAGE_RATE", System.Data.OleDb.OleDbType.[Single], 0, "MILEAGE_RATE"), New System.Data.OleDb.OleDbParameter("LATE_FEE", System.Data.OleDb.OleDbType.[Single], 0, "LATE_FEE"), New System.Data.OleDb.OleDbParameter("FINANCE_CHARGE", System.Data.OleDb.OleDbType.[Single], 0, "FINANCE_CHARGE"), New System.Data.OleDb.OleDbParameter("AUTHORIZED_AGENT", System.Data.OleDb.OleDbType.VarWChar, 50, "AUTHORIZED_AGENT"), New System.Data.OleDb.OleDbParameter("RTTO", System.Data.OleDb.OleDbType.VarWChar, 50, "RTTO"), New System.Data.OleDb.OleDbParameter("AUCTION_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ADDRESS"), New System.Data.OleDb.OleDbParameter("AUCTION_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_CITY"), New System.Data.OleDb.OleDbParameter("AUCTION_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_STATE"), New System.Data.OleDb.OleDbParameter("AUCTION_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_ZIP"), New System.Data.OleDb.OleDbParameter("AUCTION_TIME", System.Data.OleDb.OleDbType.VarWChar, 50, "AUCTION_TIME")})
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_COMPANY_INFO WHERE (COMPANY_NAME = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_COMPANY_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", System.Data.DataRowVersion.Original, Nothing))
        '
        'DS_tbl_COMPANY_INFO1
        '
        Me.DS_tbl_COMPANY_INFO1.DataSetName = "DS_tbl_COMPANY_INFO"
        Me.DS_tbl_COMPANY_INFO1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'GroupBox1: the company's fields in two columns, each bound to its column. The name is
        'the company's key and is shown only.
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(672, 372)
        Me.GroupBox1.Text = "Company Information"
        AddField(Me.txtCOMPANY_NAME, "Company Name", "COMPANY_NAME", 0, 0)
        AddField(Me.txtCOMPANY_PHONE, "Phone", "COMPANY_PHONE", 0, 1)
        AddField(Me.txtCOMPANY_FAX, "Fax", "COMPANY_FAX", 0, 2)
        AddField(Me.txtSTREET_ADDRESS, "Street Address", "STREET_ADDRESS", 0, 3)
        AddField(Me.txtSTREET_CITY, "City", "STREET_CITY", 0, 4)
        AddField(Me.txtSTREET_STATE, "State", "STREET_STATE", 0, 5)
        AddField(Me.txtSTREET_ZIP, "Zip", "STREET_ZIP", 0, 6)
        AddField(Me.txtMAILING_ADDRESS, "Mailing Address", "MAILING_ADDRESS", 0, 7)
        AddField(Me.txtMAILING_CITY, "Mailing City", "MAILING_CITY", 0, 8)
        AddField(Me.txtMAILING_STATE, "Mailing State", "MAILING_STATE", 0, 9)
        AddField(Me.txtMAILING_ZIP, "Mailing Zip", "MAILING_ZIP", 0, 10)
        AddField(Me.txtCOMPANY_COUNTY, "County", "COMPANY_COUNTY", 0, 11)
        AddField(Me.txtCOMPANY_STATE, "Company State", "COMPANY_STATE", 0, 12)
        AddField(Me.txtTAX_ID, "Tax ID", "TAX_ID", 1, 0)
        AddField(Me.txtTAX_RATE, "Tax Rate", "TAX_RATE", 1, 1)
        AddField(Me.txtBASE_RATE, "Base Rate", "BASE_RATE", 1, 2)
        AddField(Me.txtMILEAGE_RATE, "Mileage Rate", "MILEAGE_RATE", 1, 3)
        AddField(Me.txtLATE_FEE, "Late Fee", "LATE_FEE", 1, 4)
        AddField(Me.txtFINANCE_CHARGE, "Finance Charge", "FINANCE_CHARGE", 1, 5)
        AddField(Me.txtAUTHORIZED_AGENT, "Authorized Agent", "AUTHORIZED_AGENT", 1, 6)
        AddField(Me.txtRTTO, "RTTO", "RTTO", 1, 7)
        AddField(Me.txtAUCTION_ADDRESS, "Auction Address", "AUCTION_ADDRESS", 1, 8)
        AddField(Me.txtAUCTION_CITY, "Auction City", "AUCTION_CITY", 1, 9)
        AddField(Me.txtAUCTION_STATE, "Auction State", "AUCTION_STATE", 1, 10)
        AddField(Me.txtAUCTION_ZIP, "Auction Zip", "AUCTION_ZIP", 1, 11)
        AddField(Me.txtAUCTION_TIME, "Auction Time", "AUCTION_TIME", 1, 12)
        Me.txtCOMPANY_NAME.ReadOnly = True
        '
        'btnNavPrev, lblPosition, btnNavNext
        '
        Me.btnNavPrev.Location = New System.Drawing.Point(8, 388)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(32, 26)
        Me.btnNavPrev.Text = "<"
        Me.lblPosition.Location = New System.Drawing.Point(44, 392)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(120, 20)
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNavNext.Location = New System.Drawing.Point(168, 388)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(32, 26)
        Me.btnNavNext.Text = ">"
        '
        'btnDelete, btnCancelAll, btnUpdate
        '
        Me.btnDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnDelete.Location = New System.Drawing.Point(240, 388)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.Text = "Delete"
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Location = New System.Drawing.Point(524, 388)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.Text = "Close"
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Location = New System.Drawing.Point(605, 388)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.Text = "Apply"
        '
        'CompanyInfo
        '
        Me.AcceptButton = Me.btnUpdate
        Me.ClientSize = New System.Drawing.Size(688, 422)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnNavPrev)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.btnNavNext)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CompanyInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Company Information"
        CType(Me.DS_tbl_COMPANY_INFO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' A caption and a text box bound to tbl_COMPANY_INFO.parColumn, in column parCol and row
    ''' parRow of GroupBox1.
    ''' </summary>
    Private Sub AddField(ByVal parBox As System.Windows.Forms.TextBox, ByVal parCaption As String, ByVal parColumn As String, ByVal parCol As Integer, ByVal parRow As Integer)
        Dim lbl As New System.Windows.Forms.Label()
        lbl.Location = New System.Drawing.Point(8 + parCol * 332, 22 + parRow * 26)
        lbl.Size = New System.Drawing.Size(112, 20)
        lbl.Text = parCaption
        lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        parBox.Location = New System.Drawing.Point(124 + parCol * 332, 22 + parRow * 26)
        parBox.Name = "txt" & parColumn
        parBox.Size = New System.Drawing.Size(200, 20)
        parBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO." & parColumn, True))
        Me.GroupBox1.Controls.Add(lbl)
        Me.GroupBox1.Controls.Add(parBox)
    End Sub

End Class
