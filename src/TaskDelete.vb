' Shows one task row, picked by ApptTaskID, and asks the user to confirm its deletion. Load fills
' DS_Tasks1 from that single matching row and writes the row's text to the label. On Yes,
' DeleteRow marks the row, UpdateDataSet pulls the changes out, and UpdateDataSource sends them
' through DA_Tasks before they are merged back and accepted. On No, RejectChanges undoes any
' pending change before the form closes. Errors are logged through AppendSB and LogGSB, and the
' pause flags stay raised while the error box is shown.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Constants
Imports System.Text
Imports System.Windows.Forms

Public Partial Class TaskDelete
    Private Sub TaskDelete_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, _
                                        gvUseArchive)
        ' OleDb binds ? placeholders by position, so the one parameter added below fills this
        ' placeholder.
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_TASKS() & " WHERE TASK_ID = ?"
        ' Clearing first leaves exactly one parameter on the command.
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.Add("TASK_ID", OleDbType.Integer).Value = ApptTaskID

        Try
            OleDbConnection1.Open()
            DA_Tasks.Fill(DS_Tasks1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay raised only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                   ex.Message & vbCrLf & ex.StackTrace, , _
                   Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()

        End Try

        Dim RowCount As Integer = 0

        ' The count is zero when no row matched TASK_ID or when the fill failed.
        BindingContext(DS_Tasks1, "tbl_TASKS").Position = 0
        RowCount = BindingContext(DS_Tasks1, "tbl_TASKS").Count
        If RowCount > 0 Then
            DataStringBuilder()
        Else
            MsgBox("Unable to find record to delete.", , "No Record Found")
            Me.Close()
        End If

        ' Yes is disabled only when security is active and Security_Security is False; No still
        ' works.
        If Security_Activate = True Then
            If Security_Security = False Then
                btnYes.Enabled = False
            End If
        End If
        SubFormLoading = False
    End Sub

    Private Sub DataStringBuilder()
        Dim Activity As New StringBuilder
        Activity.Remove(0, Activity.Length)

        ' With subject "Call" and description "Follow up", the label reads "Call: Follow up".
        Activity.Insert(0, DS_Tasks1.tbl_TASKS(0).TASK_SUBJECT.ToString)
        Activity.Append(": ")
        Activity.Append(DS_Tasks1.tbl_TASKS(0).TASK_DESCRIPTION.ToString)

        lblChargeDescription.Text = Activity.ToString
    End Sub

    Private Sub DeleteRow()
        If BindingContext(DS_Tasks1, "tbl_TASKS").Count > 0 Then
            ' Removing through the binding marks the row Deleted instead of dropping it, so
            ' GetChanges still returns it.
            BindingContext(DS_Tasks1, "tbl_TASKS").RemoveAt(BindingContext(DS_Tasks1, "tbl_TASKS").Position)
        End If
    End Sub

    Private Sub btnNo_Click(sender As System.Object, e As System.EventArgs) Handles btnNo.Click
        DS_Tasks1.RejectChanges()
        Me.Close()
    End Sub

    Private Sub btnYes_Click(sender As System.Object, e As System.EventArgs) Handles btnYes.Click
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
        Me.Close()
    End Sub

    Public Sub UpdateDataSet()

        Dim ChangedRecords As New DS_Tasks()
        ' Pending edits are committed first so that GetChanges sees them.
        BindingContext(DS_Tasks1, "tbl_TASKS").EndCurrentEdit()
        ' GetChanges returns Nothing when no row changed, and then nothing is sent.
        ChangedRecords = CType(DS_Tasks1.GetChanges(), DS_Tasks)

        If Not (ChangedRecords Is Nothing) Then
            Try
                UpdateDataSource(ChangedRecords)
                ' The merge brings back values set by the update, and AcceptChanges then clears
                ' the row states.
                DS_Tasks1.Merge(ChangedRecords)
                DS_Tasks1.AcceptChanges()
            Catch exp As System.Exception
                AppendSB(Me.Name.ToString() & ": UpdateDataset")
                AppendSB("Message: " & exp.Message)
                AppendSB("Stack: " & exp.StackTrace)
                LogGSB()
                ' The error is rethrown after logging so that btnYes_Click can show it.
                Throw exp
            End Try
        End If
    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_Tasks)

        Try
            If Not (ChangedRows Is Nothing) Then
                OleDbConnection1.Open()
                ' The adapter runs its delete command for each row marked Deleted.
                DA_Tasks.Update(ChangedRows)
            End If
        Catch exp As System.Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & exp.Message)
            AppendSB("Stack: " & exp.StackTrace)
            LogGSB()
            Throw exp
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub SecurityDelete_Closed(sender As System.Object, e As System.EventArgs) Handles MyBase.Closed
        SubFormLoading = True   'so the child form does not close after closing the subform if form is modal
    End Sub
End Class
