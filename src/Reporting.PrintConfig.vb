' Loads and saves the print configuration table for the reporting form through the connection that
' SetConnectionString builds from the "MDE"/"USELOCAL" arguments, then restores the configured
' connection. Both routines swap the shared OleDbConnection1 connection string and run the adapter
' inside a retry loop. Errors that DBException accepts are retried, and other errors are logged
' through AppendSB and LogGSB. Both routines also reset the shared DBLocked, DBLockedPause and
' DBLockedRetry flags when they finish. A radio-button handler enables or disables the end date
' picker.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Threading
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports System.Data.OleDb


Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The same adapter fills the dataset on load and writes changed rows on save, both through
    ''' OleDbConnection1.
    ''' </summary>
    Friend WithEvents DA_tbl_PRINT_CONFIG As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Errors never leave this sub: the rethrow in the inner Catch lands in the outer Catch, which
    ''' logs the error and shows a message box.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        Try

            TempSQLConnection = OleDbConnection1.ConnectionString  'Pre-Save Current SQL/MDE Connection
            OleDbConnection1.ConnectionString =
                SetConnectionString("MDE", "", "USELOCAL", False) 'Temporarily use local connection

            ' These flags are shared state, so they are set fresh here: DBLocked True makes the
            ' loop run at least once, and DBLockedFail records whether the load gave up.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try

                    ' When CheckDBConnection fails, the thrown message goes to the Catch below,
                    ' where DBException decides whether it counts as a lock or as a fatal error.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing before Fill keeps rows from being duplicated when the loop
                        ' retries or the form reloads.
                        DS_tbl_PRINT_CONFIG1.Clear()
                        DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Worked example: lock errors with DBLockedRetry 0 to 4 log "Retry 1 of 5"
                        ' through "Retry 5 of 5". The sixth error sees 5 and asks the user. Yes
                        ' resets the count to 0 and the log starts again at "Retry 1 of 5". No
                        ' ends the loop with DBLockedFail True and no data loaded.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                          "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until other code sets DBLockedPause to False, then sets it
                            ' back to True so the next retry waits again.
                            Do While DBLockedPause : Loop 'Wait for User
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs on every pass, after both success and failure, so each retry starts
                    ' with a closed connection.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back to the starting state the next database routine expects.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0  'Reset Sub Specific Condition Variables
        Catch ex As Exception
            AppendSB(Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, _
                MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Rebuilds the connection from the global SQL settings on every exit path, so the
            ' temporary connection never outlives this call.
            OleDbConnection1.ConnectionString =
                SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive) 'Re-Set Connection
        End Try
    End Sub

    ''' <summary>
    ''' Sends only the rows that have changed. The lock and retry handling matches the load routine.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()
        Try

            TempSQLConnection = OleDbConnection1.ConnectionString  'Pre-Save Current SQL/MDE Connection 
            OleDbConnection1.ConnectionString =
                SetConnectionString("MDE", "", "USELOCAL", False) 'Temporarily use local connection  

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try

                    ' Pushes any edit still in progress in a bound control into the dataset, so
                    ' that GetChanges includes it.
                    BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()
                    Dim TempDS As New DS_tbl_PRINT_CONFIG
                    ' GetChanges returns Nothing when nothing changed, so no connection is opened
                    ' and the loop still ends as a success.
                    TempDS = DirectCast(DS_tbl_PRINT_CONFIG1.GetChanges, DS_tbl_PRINT_CONFIG)
                    If Not TempDS Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Merge copies back any values that Update wrote into TempDS.
                            ' AcceptChanges then marks all rows unchanged, so the next save does
                            ' not send them again.
                            DA_tbl_PRINT_CONFIG.Update(TempDS)
                            DS_tbl_PRINT_CONFIG1.Merge(TempDS)
                            DS_tbl_PRINT_CONFIG1.AcceptChanges()
                        Catch ex As Exception
                            ' Passes the failure to the outer loop's Catch, where lock errors are
                            ' retried and other errors are logged.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                          "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause : Loop 'Wait for User
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save Print Config (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0  'Reset Sub Specific Condition Variables
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save Print Config (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, _
                MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.ConnectionString =
                SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive) 'Re-Set Connection
        End Try
    End Sub

    Private Sub radSpecificDate_CheckedChanged(sender As Object, e As EventArgs) Handles radSpecificDate.CheckedChanged
        ' While SubFormLoading is set, changes to the check state are ignored, so setup code can
        ' set the radio without toggling the picker.
        If SubFormLoading Then Exit Sub
        ' The end date picker is enabled only while a specific date is not selected.
        If Not radSpecificDate.Checked Then dtpEndDate.Enabled = True Else dtpEndDate.Enabled = False
    End Sub

End Class
