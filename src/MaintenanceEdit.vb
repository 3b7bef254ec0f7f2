' Edit one truck expense of Maintenance (tbl_TRUCK_MAINTENANCE row RowID); MaintenanceAdd is the
' same form with AddMode set, where Save adds a new expense.
Partial Public Class MaintenanceEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True by MaintenanceAdd's constructor, which runs before Load, so in that mode Load
    ''' reads no expense row and Save always builds a new one.
    ''' </summary>
    Protected AddMode As Boolean = False

    Private Sub MaintenanceEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True while the data is read and the controls are filled, and is
        ' cleared as the last step of this handler.
        SubFormLoading = True
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        Try
            OleDbConnection1.Open()
            OleDbDataAdapter2.Fill(DS_Truck_Info1)
            BindLists(Me)
            If Not AddMode Then
                ' Clearing first leaves a single MAINTENANCE_ID parameter, bound to RowID, so the
                ' fill reads only that expense.
                OleDbSelectCommand1.Parameters.Clear()
                OleDbSelectCommand1.Parameters.AddWithValue("MAINTENANCE_ID", RowID)
                OleDbDataAdapter1.Fill(DS_Maintenance1)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The connection closes whether or not the reads worked, and after a reported error
            ' the form still opens with whatever was filled.
            OleDbConnection1.Close()
        End Try

        ' If the edit-mode read failed or found no row, the controls keep their designer values,
        ' and Save then inserts a new row instead of updating.
        Dim tbl As System.Data.DataTable = DS_Maintenance1.Tables("tbl_TRUCK_MAINTENANCE")
        If AddMode Then
            txtCost.Text = "0.00"
        ElseIf tbl.Rows.Count > 0 Then
            Dim row As System.Data.DataRow = tbl.Rows(0)
            cboTruck.Text = row("MAINTENANCE_TRUCK_NUMBER").ToString
            If Not IsDBNull(row("MAINTENANCE_EXPENSE_DATE")) Then dtpDate.Value = row("MAINTENANCE_EXPENSE_DATE")
            ' Two decimals and no digit grouping, so 1234.5 shows as "1234.50", which IsNumeric
            ' and CDec in Save accept again.
            txtCost.Text = If(IsDBNull(row("MAINTENANCE_COST")), "0.00", FormatNumber(row("MAINTENANCE_COST"), 2, , , TriState.False))
            chkFuel.Checked = (row("MAINTENANCE_FUEL").ToString = "True")
            ' "." is the placeholder Save writes for an empty field, so it is shown as blank here.
            txtOdometer.Text = If(row("MAINTENANCE_ODOMETER").ToString = ".", "", row("MAINTENANCE_ODOMETER").ToString)
            txtDescription.Text = If(row("MAINTENANCE_EXPENSE_DESCRIPTION").ToString = ".", "", row("MAINTENANCE_EXPENSE_DESCRIPTION").ToString)
        End If

        ' Saving is blocked only when security is active and the user lacks financial rights;
        ' Cancel stays available.
        If Security_Activate Then
            If Security_Financial = False Then btnSave.Enabled = False
        End If
        SubFormLoading = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Cost must be numeric, so "12.50" passes while "" or "abc" fails, and the form stays open
        ' for correction.
        If cboTruck.Text = "" Or Not IsNumeric(txtCost.Text) Then
            ProcessingPause = True
            MsgBox("Please choose a truck and enter the cost.", MsgBoxStyle.OkOnly, Me.Text)
            ProcessingPause = False
            Exit Sub
        End If
        Dim tbl As System.Data.DataTable = DS_Maintenance1.Tables("tbl_TRUCK_MAINTENANCE")
        Dim row As System.Data.DataRow
        If AddMode Or tbl.Rows.Count = 0 Then row = tbl.NewRow() Else row = tbl.Rows(0)
        row("MAINTENANCE_TRUCK_NUMBER") = cboTruck.Text
        row("MAINTENANCE_EXPENSE_DATE") = dtpDate.Value.Date
        row("MAINTENANCE_COST") = CDec(txtCost.Text)
        row("MAINTENANCE_FUEL") = chkFuel.Checked
        ' An empty odometer or description is stored as ".", which Maintenance shows as unknown.
        row("MAINTENANCE_ODOMETER") = If(txtOdometer.Text = "", ".", txtOdometer.Text)
        row("MAINTENANCE_EXPENSE_DESCRIPTION") = If(txtDescription.Text = "", ".", txtDescription.Text)
        ' Only a row from NewRow is Detached, so it is added once here, while an edited row is
        ' already in the table.
        If row.RowState = System.Data.DataRowState.Detached Then tbl.Rows.Add(row)
        Try
            OleDbConnection1.Open()
            ' On failure the handler exits with the changes still pending, so the form stays open
            ' for another Save, and Finally still closes the connection.
            OleDbDataAdapter1.Update(DS_Maintenance1)
            DS_Maintenance1.AcceptChanges()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Exit Sub
        Finally
            OleDbConnection1.Close()
        End Try
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Discards changes left pending by a failed Save before the form closes.
        DS_Maintenance1.RejectChanges()
        Close()
    End Sub

End Class
