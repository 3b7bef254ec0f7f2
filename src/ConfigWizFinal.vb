' Reads the database parameters table through the data adapter when the form loads, then sets
' SHOW_CONFIG_WIZ to False on the first row and saves only the changed rows back. A load failure
' is logged and shown in a message box, and loading continues. A save failure is logged and
' rethrown. SubFormLoading is True for the whole load and is set to True again after the form
' closes.
Public Partial Class ConfigWizFinal

    Private Sub ConfigWizFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        Try
            ' A failure while opening or filling is reported but not rethrown, so the row check
            ' below still runs.
            Me.OleDbConnection1.Open()
            Me.DS_DB_Parameters1.Clear()
            Me.DA_tbl_DB_PARAMETERS.Fill(Me.DS_DB_Parameters1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are True only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try


        '--05/08/06 Added to prevent the wizard from loading again after running
        If CType(Me.BindingContext.Item(Me.DS_DB_Parameters1, "tbl_DB_Parameters"), CurrencyManager).Count > 0 Then

            Me.DS_DB_Parameters1.tbl_DB_PARAMETERS.Item(0).SHOW_CONFIG_WIZ = False
            ' Commits the pending edit so that GetChanges sees the modified row.
            BindingContext.Item(Me.DS_DB_Parameters1, "tbl_DB_Parameters").EndCurrentEdit()
            Dim NewDataSet As New DS_DB_Parameters
            NewDataSet = Me.DS_DB_Parameters1.GetChanges
            ' GetChanges returns Nothing when no rows are pending, and then no connection is
            ' opened.
            If NewDataSet Is Nothing Then
            Else
                Try
                    OleDbConnection1.Open()
                    Me.DA_tbl_DB_PARAMETERS.Update(NewDataSet)
                    Me.DS_DB_Parameters1.Merge(NewDataSet)
                    ' Merging the saved rows and then accepting changes leaves every row marked
                    ' unchanged.
                    Me.DS_DB_Parameters1.AcceptChanges()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": Load (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' The rethrown exception leaves the Load handler before SubFormLoading is
                    ' reset to False.
                    Throw ex
                Finally
                    OleDbConnection1.Close()
                End Try
            End If
        End If
        SubFormLoading = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ConfigWizFinal_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SubFormLoading = True
        GC.Collect()
    End Sub

    Private Sub ConfigWizFinal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub
End Class
