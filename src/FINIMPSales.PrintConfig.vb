' Loads and saves this form's print configuration table through an OleDb data adapter and a typed
' dataset, both held in the fields below. The load and save routines follow the same pattern. Each
' points the shared connection at the local database and loops until the work succeeds, then
' restores the previous connection string. Failures that DBException accepts as lock errors are
' retried, and the user is asked whether to keep waiting after five retries. Any other error is
' logged, rethrown to an outer handler and shown in a message box.
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI
Imports Microsoft.VisualBasic
Partial Public Class FINIMPSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its commands fill DS_tbl_PRINT_CONFIG1 on load and write its changed rows back on save.
    ''' </summary>
    Friend WithEvents DA_tbl_PRINT_CONFIG As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Typed dataset edited through the form's bindings; the save routine reads its pending changes
    ''' from here.
    ''' </summary>
    Friend WithEvents DS_tbl_PRINT_CONFIG1 As TowAdmin.DS_tbl_PRINT_CONFIG

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Afterwards DBLockedFail is True if the user gave up waiting on a lock; on any other error a
    ''' message box is shown and the dataset may not be filled.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        Try
            ' Keep the current connection string so the outer Finally can restore it whichever way
            ' the method exits.
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            ' DBLocked stays True until one pass through the loop succeeds or the loop is
            ' abandoned.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' A failed connection check is raised as an exception so it passes through the
                    ' same lock handling in the Catch below.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        '6-20-14 safety
                        DS_tbl_PRINT_CONFIG1.Clear()
                        ' Fill adds to any rows already in the dataset, which is why it is cleared
                        ' first; a reload would otherwise stack on old rows.
                        DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Only errors DBException accepts as lock errors are retried; anything else
                    ' goes to the Else branch and leaves the loop by rethrowing.
                    If DBException(ex.Message.ToString) Then    '6-20-14
                        ' Trace: failures one to five show Retry 1 to Retry 5 and raise
                        ' DBLockedRetry to 5; the sixth asks the user. Yes resets the count to 0,
                        ' so the next message reads Retry 1 again; No ends the loop with
                        ' DBLockedFail set and no error dialog.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Select Case MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                                Case MsgBoxResult.No
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                    Exit Select
                                Case MsgBoxResult.Yes
                                    AppendSB("Yes")
                                    Exit Select
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Wait until DBLockedPause is cleared elsewhere, then set it again so
                            ' the next retry also waits.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": xxx")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrowing leaves the loop; the inner Finally closes the connection and
                        ' the outer Catch shows the message box.
                        Throw (ex)
                    End If
                Finally
                    ' Each pass, successful or not, ends with the connection closed, so the next
                    ' attempt opens it afresh.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Return the shared flags to their resting values; skipped when an exception escapes
            ' the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": xxx")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally    'May be mult paths to get here!
            ' Restore the connection string saved at the start, also after an error.
            OleDbConnection1.ConnectionString = TempSQLConnection
        End Try
        If DBLockedProceed Then
        Else

        End If
    End Sub
    ''' <summary>
    ''' Writes the dataset's pending changes with the same lock handling as Load_tbl_PRINT_CONFIG;
    ''' if nothing changed, no connection is opened and the loop ends on its first pass.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()

        Try
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commit any edit still open in a bound control, so its value is in the row
                    ' before changes are collected.
                    BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()
                    ''nOw add/delete/update
                    Dim newDatasetLocal As DS_tbl_PRINT_CONFIG = (New DS_tbl_PRINT_CONFIG)
                    ' GetChanges returns Nothing when no row was added, modified or deleted, which
                    ' skips the write.
                    newDatasetLocal = CType(DS_tbl_PRINT_CONFIG1.GetChanges, DS_tbl_PRINT_CONFIG)
                    If Not newDatasetLocal Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Update sends inserts, updates and deletes through the adapter's
                            ' commands; Merge copies the written rows back into the bound dataset,
                            ' and AcceptChanges marks them unchanged so a later save will not
                            ' resend them.
                            DA_tbl_PRINT_CONFIG.Update(newDatasetLocal)
                            DS_tbl_PRINT_CONFIG1.Merge(newDatasetLocal)
                            DS_tbl_PRINT_CONFIG1.AcceptChanges()

                        Catch ex2 As Exception
                            Throw (ex2)
                        Finally    'May be mult paths to get here!
                            OleDbConnection1.Close()
                        End Try

                    End If
                    'OTHERWISE NOTHING TO SAVE'
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' A failed write throws before AcceptChanges, so the main dataset still holds
                    ' its changes and the next pass collects and sends them again.
                    If DBException(ex.Message.ToString) Then    '6-20-14
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Select Case MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                                Case MsgBoxResult.No
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                    Exit Select
                                Case MsgBoxResult.Yes
                                    AppendSB("Yes")
                                    Exit Select
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " + (DBLockedRetry + 1).ToString + " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A rethrown error is logged under tag (1) here and again under (2) by the
                        ' outer handler.
                        AppendSB(Me.Name.ToString + ": Save Print Config (1)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If
                Finally    'May be mult paths to get here!
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save Print Config (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally    'May be mult paths to get here!
            OleDbConnection1.ConnectionString = TempSQLConnection
        End Try
    End Sub

End Class
