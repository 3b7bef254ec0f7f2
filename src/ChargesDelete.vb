' Confirms and performs the deletion of one charge record. On load, it fetches the row whose
' CHARGE_CODE equals RowID into DS_Charges_Delete1 and shows the code and description together. It
' also disables Yes when security is active and delete permission is off. Yes removes the bound
' row, and UpdateDataSet then sends only the pending changes through OleDbDataAdapter1 and accepts
' them locally. No discards the pending changes. The data helpers log failures through AppendSB
' and LogGSB and then rethrow, so the event handlers decide what to show the user.
Imports System.Text

Public Partial Class ChargesDelete

    Private Sub ChargesDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SubFormLoading = True

        Beep()

        ' The connection string must be set before LoadDataSet opens the connection, and
        ' gvUseArchive is passed in when building it.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        OleDbSelectCommand1.CommandText = "SELECT CHARGE_CODE, CHARGE_DESCRIPTION FROM tbl_CHARGES WHERE CHARGE_CODE = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' RowID fills the positional ? placeholder, and appending "" turns a Nothing RowID into an
        ' empty string.
        OleDbSelectCommand1.Parameters.Add("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50).Value = RowID & ""

        Try
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay raised only while the message box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' This runs even when loading failed, so it combines whatever the labels currently hold.
        DataStringBuilder()

        If Security_Activate = True Then
            If Security_Configuration_Delete = False Then btnYes.Enabled = False
        End If

        SubFormLoading = False

    End Sub

    Private Sub DataStringBuilder()

        ' Joins the code label and the description label with a line break, so code then
        ' description appear on two lines in lblChargeDescription.
        Dim sb As New StringBuilder
        sb.Remove(0, sb.Length)

        sb.Insert(0, lblChargeCode.Text)
        sb.Append(vbCrLf)
        sb.Append(lblDescription.Text)
        lblChargeDescription.Text = sb.ToString

    End Sub

    Private Sub DeleteRow()
        ' The Count check avoids calling RemoveAt when no row matched RowID. Removing only marks
        ' the row deleted in the dataset until UpdateDataSet sends it to the database.
        If Me.BindingContext(DS_Charges_Delete1, "tbl_CHARGES").Count > 0 Then Me.BindingContext(DS_Charges_Delete1, "tbl_CHARGES").RemoveAt(Me.BindingContext(DS_Charges_Delete1, "tbl_CHARGES").Position)
    End Sub

    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click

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
        ' The form closes whether or not the update succeeded.
        Me.Close()

    End Sub


    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click

        ' Undoes any pending change, so nothing reaches the database.
        DS_Charges_Delete1.RejectChanges()
        Me.Close()

    End Sub


    Public Sub UpdateDataSet()

        Dim changedRecords As DS_Charges_Delete = New DS_Charges_Delete()

        ' Commits the binding's in-progress edit so that GetChanges includes it.
        Me.BindingContext(DS_Charges_Delete1, "tbl_CHARGES").EndCurrentEdit()
        ' GetChanges returns Nothing when no rows changed, which the next check handles.
        changedRecords = DS_Charges_Delete1.GetChanges()

        If Not (changedRecords Is Nothing) Then
            Try
                UpdateDataSource(changedRecords)
                ' Merging the sent rows back and then calling AcceptChanges clears their pending
                ' state, so a later GetChanges finds nothing.
                DS_Charges_Delete1.Merge(changedRecords)
                DS_Charges_Delete1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If

    End Sub

    Public Sub LoadDataSet()

        Dim locDS As DS_Charges_Delete = New DS_Charges_Delete()

        Try
            FillDataSet(locDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            ' Clearing and merging into the existing dataset keeps the form's bindings on
            ' DS_Charges_Delete1.
            DS_Charges_Delete1.Clear()
            DS_Charges_Delete1.Merge(locDS)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_Charges_Delete)

        Try
            If Not (ChangedRows Is Nothing) Then
                OleDbConnection1.Open()
                OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_Charges_Delete)

        ' Constraints are off during Fill and are restored in Finally, even when Fill fails.
        dataSet.EnforceConstraints = False

        Try
            OleDbConnection1.Open()
            OleDbDataAdapter1.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try

    End Sub

    Private Sub ChargesDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SubFormLoading = True
    End Sub
End Class
