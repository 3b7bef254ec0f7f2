Partial Public Class AgencyInfo
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_tbl_AGENCY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_AGENCY1 As TowAdmin.DS_tbl_AGENCY
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAGENCY_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_STATE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_PHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_COURT As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_HOURLY_RATE As System.Windows.Forms.TextBox
    Friend WithEvents txtAGENCY_DAILY_RATE As System.Windows.Forms.TextBox
    Friend WithEvents chkAgencyFlat As System.Windows.Forms.CheckBox
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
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
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAGENCY_CODE = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_NAME = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_CITY = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_STATE = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_ZIP = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_PHONE = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_COURT = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_HOURLY_RATE = New System.Windows.Forms.TextBox()
        Me.txtAGENCY_DAILY_RATE = New System.Windows.Forms.TextBox()
        Me.chkAgencyFlat = New System.Windows.Forms.CheckBox()
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DA_tbl_AGENCY
        '
        Me.DA_tbl_AGENCY.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_AGENCY.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_AGENCY.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_AGENCY.UpdateCommand = Me.OleDbUpdateCommand1
        Me.DA_tbl_AGENCY.TableMappings.Add("Table", "tbl_AGENCY")
        Me.OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_AGENCY(AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_COURT, AGENCY_DAILY_RATE, AGENCY_FLAT, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACTIVE) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(AgencyParameters())
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_AGENCY SET AGENCY_ADDRESS = ?, AGENCY_CITY = ?, AGENCY_CODE = ?, AGENCY_COURT = ?, AGENCY_DAILY_RATE = ?, AGENCY_FLAT = ?, AGENCY_HOURLY_RATE = ?, AGENCY_NAME = ?, AGENCY_PHONE = ?, AGENCY_STATE = ?, AGENCY_ZIP = ?, INACTIVE = ? WHERE (AGENCY_CODE = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(AgencyParameters())
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_AGENCY WHERE (AGENCY_CODE = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AGENCY_CODE", System.Data.DataRowVersion.Original, Nothing))
        '
        'DS_tbl_AGENCY1
        '
        Me.DS_tbl_AGENCY1.DataSetName = "DS_tbl_AGENCY"
        Me.DS_tbl_AGENCY1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'GroupBox1: the agency's fields, each bound to its column
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 312)
        Me.GroupBox1.Text = "Agency Information"
        AddField(Me.txtAGENCY_CODE, "Agency Code", "AGENCY_CODE", 0)
        AddField(Me.txtAGENCY_NAME, "Agency Name", "AGENCY_NAME", 1)
        AddField(Me.txtAGENCY_ADDRESS, "Address", "AGENCY_ADDRESS", 2)
        AddField(Me.txtAGENCY_CITY, "City", "AGENCY_CITY", 3)
        AddField(Me.txtAGENCY_STATE, "State", "AGENCY_STATE", 4)
        AddField(Me.txtAGENCY_ZIP, "Zip", "AGENCY_ZIP", 5)
        AddField(Me.txtAGENCY_PHONE, "Phone", "AGENCY_PHONE", 6)
        AddField(Me.txtAGENCY_COURT, "Court", "AGENCY_COURT", 7)
        AddField(Me.txtAGENCY_HOURLY_RATE, "Hourly Rate", "AGENCY_HOURLY_RATE", 8)
        AddField(Me.txtAGENCY_DAILY_RATE, "Daily Rate", "AGENCY_DAILY_RATE", 9)
        Me.chkAgencyFlat.Location = New System.Drawing.Point(128, 284)
        Me.chkAgencyFlat.Name = "chkAgencyFlat"
        Me.chkAgencyFlat.Size = New System.Drawing.Size(100, 20)
        Me.chkAgencyFlat.Text = "Flat Rate"
        Me.GroupBox1.Controls.Add(Me.chkAgencyFlat)
        Me.chkInactive.Location = New System.Drawing.Point(240, 284)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(100, 20)
        Me.chkInactive.Text = "Inactive"
        Me.GroupBox1.Controls.Add(Me.chkInactive)
        '
        'btnDelete, btnCancelAll, btnUpdate
        '
        Me.btnDelete.ForeColor = System.Drawing.Color.Navy
        Me.btnDelete.Location = New System.Drawing.Point(8, 328)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 26)
        Me.btnDelete.Text = "Delete"
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Location = New System.Drawing.Point(204, 328)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.Text = "Close"
        Me.btnUpdate.ForeColor = System.Drawing.Color.Navy
        Me.btnUpdate.Location = New System.Drawing.Point(285, 328)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 26)
        Me.btnUpdate.Text = "Apply"
        '
        'AgencyInfo
        '
        Me.AcceptButton = Me.btnUpdate
        Me.ClientSize = New System.Drawing.Size(368, 362)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AgencyInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Agency Information"
        CType(Me.DS_tbl_AGENCY1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' A caption and a text box bound to tbl_AGENCY.parColumn, on row parRow of GroupBox1.
    ''' </summary>
    Private Sub AddField(ByVal parBox As System.Windows.Forms.TextBox, ByVal parCaption As String, ByVal parColumn As String, ByVal parRow As Integer)
        Dim lbl As New System.Windows.Forms.Label()
        lbl.Location = New System.Drawing.Point(8, 22 + parRow * 26)
        lbl.Size = New System.Drawing.Size(112, 20)
        lbl.Text = parCaption
        lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        parBox.Location = New System.Drawing.Point(128, 22 + parRow * 26)
        parBox.Name = "txt" & parColumn
        parBox.Size = New System.Drawing.Size(212, 20)
        parBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_AGENCY1, "tbl_AGENCY." & parColumn, True))
        Me.GroupBox1.Controls.Add(lbl)
        Me.GroupBox1.Controls.Add(parBox)
    End Sub

    Private Function AgencyParameters() As System.Data.OleDb.OleDbParameter()
        Return New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AGENCY_ADDRESS", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ADDRESS"), New System.Data.OleDb.OleDbParameter("AGENCY_CITY", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CITY"), New System.Data.OleDb.OleDbParameter("AGENCY_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_CODE"), New System.Data.OleDb.OleDbParameter("AGENCY_COURT", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_COURT"), New System.Data.OleDb.OleDbParameter("AGENCY_DAILY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_DAILY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_FLAT", System.Data.OleDb.OleDbType.[Boolean], 2, "AGENCY_FLAT"), New System.Data.OleDb.OleDbParameter("AGENCY_HOURLY_RATE", System.Data.OleDb.OleDbType.Currency, 0, "AGENCY_HOURLY_RATE"), New System.Data.OleDb.OleDbParameter("AGENCY_NAME", System.Data.OleDb.OleDbType.VarWChar, 100, "AGENCY_NAME"), New System.Data.OleDb.OleDbParameter("AGENCY_PHONE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_PHONE"), New System.Data.OleDb.OleDbParameter("AGENCY_STATE", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_STATE"), New System.Data.OleDb.OleDbParameter("AGENCY_ZIP", System.Data.OleDb.OleDbType.VarWChar, 50, "AGENCY_ZIP"), New System.Data.OleDb.OleDbParameter("INACTIVE", System.Data.OleDb.OleDbType.[Boolean], 2, "INACTIVE")}
    End Function

End Class
