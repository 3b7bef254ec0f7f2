' Deletes one truck maintenance record after the user confirms it. Load fetches the row whose
' MAINTENANCE_ID equals RowID into DS_Maintenance1 and, when a row is found, writes a
' cost-and-truck summary into a label. Yes marks the current row deleted, and UpdateDataSet passes
' only the changed rows to UpdateDataSource, which runs the adapter's Update. No rejects pending
' changes. Load and save failures are logged through AppendSB and LogGSB, and ProcessingPause and
' SplashPause are raised only while an error message box is open.
Public Partial Class MaintenanceDelete
    Private Sub MaintenanceDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True

        ' The connection string depends on the shared database settings and on gvUseArchive.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE MAINTENANCE_ID = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' OLE DB binds "?" placeholders by position, so this single parameter fills the one
        ' placeholder whatever its name.
        OleDbSelectCommand1.Parameters.AddWithValue("MAINTENANCE_ID", RowID)
        Try
            OleDbConnection1.Open()
            OleDbDataAdapter1.Fill(DS_Maintenance1)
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
            ' Runs on success and failure, so the connection is never left open after loading.
            OleDbConnection1.Close()
        End Try

        ' The count is zero when no row matches RowID or the fill failed, and the summary label is
        ' then left unchanged.
        If BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count > 0 Then
            DataStringBuilder()
        End If

        ' Yes is disabled only when security is active and the financial permission is off.
        If Security_Activate Then
            If Security_Financial = False Then
                btnYes.Enabled = False
            End If
        End If
        SubFormLoading = False
    End Sub

    Private Sub DataStringBuilder()
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder

        sb.Remove(0, sb.Length)
        ' FormatCurrency follows the regional settings, so a cost of "1250" and truck "12" give
        ' "$1,250.00 for Truck #12" under US settings.
        sb.Insert(0, FormatCurrency(lblMAICost.Text, , , , ))
        sb.Append(" for Truck #")
        sb.Append(lblMAITruckNumber.Text)
        lblChargeDescription.Text = sb.ToString
    End Sub

    Private Sub DeleteRow()
        ' The guard keeps RemoveAt from running on an empty list.
        If BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count > 0 Then
            ' Removing the current row marks its DataRow as Deleted, so GetChanges picks it up and
            ' the adapter's Update sends it as a delete.
            BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").RemoveAt(BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position)
        End If
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        ' Undoes any pending change before closing.
        DS_Maintenance1.RejectChanges()
        Me.Close()
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        DeleteRow()
        Try
            UpdateDataSet()
        Catch exception_err As Exception
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exception_err.Message & vbCrLf & exception_err.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The form closes whether or not the save succeeded.
        Me.Close()
    End Sub

    Public Sub UpdateDataSet()
        Dim objNewDataSet As New DS_Maintenance

        'First, save any edits in process.
        BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").EndCurrentEdit()
        'Second, retrieve only the changed rows into a new dataset
        objNewDataSet = DS_Maintenance1.GetChanges
        'Third, send only the changes to the Update procedure
        If Not (objNewDataSet Is Nothing) Then
            Try
                UpdateDataSource(objNewDataSet)
                ' Merging the copy back and then calling AcceptChanges commits the deletion, so
                ' the row is gone from DS_Maintenance1.
                DS_Maintenance1.Merge(objNewDataSet)
                DS_Maintenance1.AcceptChanges()
            Catch e As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & e.Message)
                AppendSB("Stack: " & e.StackTrace)
                LogGSB()
                Throw e
            End Try
        End If
    End Sub 'UpdateDataSet

    ' --- Sends the changed rows of the dataset to the database
    '
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_Maintenance)
        Try
            ' With no changes there is nothing to send, and the connection is not opened.
            If ChangedRows Is Nothing Then
            Else
                ' Save changes to the database.
                OleDbConnection1.Open()
                OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch e As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & e.Message)
            AppendSB("Stack: " & e.StackTrace)
            LogGSB()
            Throw e
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub MaintenanceDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Sets the flag back to True when the form closes; Load clears it only when loading ends.
        SubFormLoading = True
    End Sub
End Class
