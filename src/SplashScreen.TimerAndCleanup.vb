' Runs a periodic timer that copies the shared status text and progress value onto the splash
' form, closes the form once the main window is no longer loading, and drives a database update in
' two stages. On the first tick that sees an update pending, the timer stops while ExecuteDBUpdate
' runs. On a later tick it opens the connection if needed, runs CleanData_SQL, clears the pending
' flag and closes the connection. Errors are written to the shared status builder instead of being
' thrown.
Imports System.Data.OleDb

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each statement in turn through the versions adapter's select command on a connection
    ''' the caller has already opened. It fills COMPANY_NAME placeholders of '.' with CompanyName1
    ''' in three tables, then trims four tbl_RC_DATA columns. An exception skips the remaining
    ''' statements, but those already run stay applied.
    ''' </summary>
    Private Sub CleanData_SQL()
        Try
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_IMPOUNDS SET COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "' WHERE COMPANY_NAME = '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_TRANSPORTS SET COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "' WHERE COMPANY_NAME = '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_DISPATCH SET COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "' WHERE COMPANY_NAME = '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_ACCT_REFERENCE = LTRIM(RTRIM(RC_DATA_ACCT_REFERENCE))"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_DEPT_RECORD = LTRIM(RTRIM(RC_DATA_DEPT_RECORD))"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_REASON_CODE = LTRIM(RTRIM(RC_DATA_REASON_CODE))"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ShowTickTock()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_PD_CODE = LTRIM(RTRIM(RC_DATA_PD_CODE))"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch e As Exception
            AppendSB("Error Data Cleanup(1)")
            AppendSB(e.Message)
            AppendSB(e.StackTrace)
        Finally
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If SplashPause Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Normal
                Me.Refresh()
            End If
            If GlobalSB.Length > 0 Then
                txtStatus.Text = GlobalSB.ToString
                ' Selecting the last character and scrolling to the caret keeps the newest status
                ' line in view.
                txtStatus.Select(txtStatus.TextLength - 1, 1)
                txtStatus.ScrollToCaret()
            End If
            If DBLocked Then
                DBLockedPause = False
            End If
            ' Caps the value so the bar can't exceed its maximum of 100. For example, 130 becomes
            ' 100 once loading is done, or 98 while the main window is still loading, so the bar
            ' never looks complete early.
            If SplashProgress > 100 Then
                If Not MainWindowLoading Then
                    SplashProgress = 100
                Else
                    SplashProgress = 98
                End If
            End If
            ProgressBar1.Value = SplashProgress
            ProgressBar1.Refresh()
            If Not MainWindowLoading Then
                Me.Close()
            End If
            If UpdateInProgress Then
                ' The first pass sets InitUpdateInProgress and runs the update. A later pass sees
                ' it set and runs the cleanup instead.
                If Not InitUpdateInProgress Then
                    ' Stopping the timer keeps ticks from firing again while the long update runs,
                    ' and the bar's maximum is raised to 200 only for that time.
                    Timer1.Stop()
                    InitUpdateInProgress = True
                    ProgressBar1.Maximum = 200
                    ExecuteDBUpdate()
                    ProgressBar1.Maximum = 100
                    Timer1.Start()
                Else
                    Timer1.Stop()
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        CleanData_SQL()
                    Catch ex As Exception
                        AppendSB("Error Data Cleanup")
                        AppendSB(ex.Message)
                        AppendSB(ex.StackTrace)
                    Finally
                        ' Clearing the flag in Finally means the cleanup stage is attempted only
                        ' once, even if it fails.
                        UpdateInProgress = False
                        OleDbConnection1.Close()
                    End Try
                    Timer1.Start()
                End If
            End If
        Catch ex As Exception
            AppendSB("CRITICAL ERROR DURING STARTUP:")
            AppendSB(ex.Message)
            AppendSB(ex.StackTrace)
        End Try
    End Sub
    Private Sub SplashScreen_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub
    Private Sub SplashScreen_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
        GC.Collect()
    End Sub
    Private Sub CreateNULLViews()
    End Sub
    Private Sub UpdateDBPassword()
    End Sub
    Private Sub UpdateObjects()
    End Sub
End Class
