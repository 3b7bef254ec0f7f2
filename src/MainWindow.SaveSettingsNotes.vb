' Saves pending edits from five bound typed DataSets back to the database through their data
' adapters and the shared oConnTowAdmin connection. Each save method first commits the current
' bound edit and takes only the changed rows. It then updates the database, merges the result back
' and accepts the changes, inside a loop that retries when DBException classifies a failure as a
' lock. All five methods use the form fields DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause as loop state, so their runs must not overlap. After five lock
' retries the user is asked whether to keep waiting; other failures go to AppendSB and LogGSB and
' are shown in a message box.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Data.SqlClient

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Save Data"

    ''' <summary>
    ''' Saves changed tbl_WS_AUCTION_HISTORY rows. Every failure is caught at the end and shown
    ''' rather than passed on, so a caller can tell the outcome only from the DBLockedFail and
    ''' DBLockedProceed fields.
    ''' </summary>
    Private Sub Save_tbl_WS_AUCTION_HISTORY()
        Try
            ' Reset the shared retry state: no retries yet, retrying allowed, loop entered, no
            ' failure recorded.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    ' Pushes any edit still pending in a bound control into the DataSet; without
                    ' this, the row being edited would not show up in GetChanges.
                    Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").EndCurrentEdit()

                    Dim dsTemp As New DS_tbl_WS_AUCTION_HISTORY
                    ' GetChanges returns only added, modified and deleted rows, or Nothing when
                    ' there are none; in that case no database call is made and the loop ends at
                    ' once.
                    dsTemp = DS_tbl_WS_AUCTION_HISTORY1.GetChanges()
                    If Not dsTemp Is Nothing Then

                        Try
                            ' Opened only when closed, because opening an already open connection
                            ' throws.
                            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                            DA_tbl_WS_AUCTION_HISTORY.Update(dsTemp)
                            ' Merging the saved copy back brings in any values the adapter
                            ' refreshed during Update. AcceptChanges then marks every row
                            ' unchanged, so the next save does not send them again.
                            DS_tbl_WS_AUCTION_HISTORY1.Merge(dsTemp)
                            DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()
                        Catch ex As Exception
                            ' Logged here under (1) and rethrown to the loop's handler. A non-lock
                            ' failure is therefore logged again under (2) and once more under (3),
                            ' so one failed Update yields three log blocks and one message box.
                            AppendSB(Name.ToString + ": Save AuctionHistory (1)")
                            AppendSB("Message: " + ex.Message)
                            AppendSB("Stack: " + ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    ' Reports only when at least one earlier attempt hit a lock.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Ends the loop after a successful attempt, including the case where nothing
                    ' had changed.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether this failure counts
                    ' as a lock worth retrying.
                    If DBException(ex.Message.ToString) Then
                        ' The retry count runs from 0 to 5, so the sixth consecutive lock lands
                        ' here. Trace: locks one to five log "Retry 1 of 5" through "Retry 5 of 5"
                        ' and leave DBLockedRetry at 5. On the sixth lock, Yes resets the count to
                        ' 0 so the next message reads "Retry 1 of 5" again, and No ends the loop
                        ' with DBLockedFail set.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Display Please Wait...
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The count is reset for both answers; after No it has no further
                            ' effect because the retry branch below is skipped.
                            DBLockedRetry = 0
                            'Hide Please Wait...
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        ' False only after the user answered No, so no retry message is logged and
                        ' the While exits on its next check.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            ' Blocks until code outside this loop sets DBLockedPause to False,
                            ' since nothing here clears it. It is then set True again so that the
                            ' next retry waits as well.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString + ": Save AuctionHistory (2)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        ' Non-lock failure: mark the save as failed and leave the loop by
                        ' rethrowing to the outer handler, so the flag reset after the loop does
                        ' not run on this path.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, successful or not, so each retry starts from a
                    ' closed connection.
                    oConnTowAdmin.Close()
                End Try
            End While
            ' Restore the shared flags to their starting values for the next save; DBLockedPause
            ' goes back to True so a later retry will wait. DBLockedFail and DBLockedProceed keep
            ' their values and report the outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString + ": Save AuctionHistory (3)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ' Both flags are raised before the modal MsgBox and lowered after it returns.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves tbl_DEFAULT_SETTINGS through a connection string built from fixed arguments. The
    ''' Finally block rebuilds the string from the SQL_ fields, so later saves use the configured
    ''' database whether this one succeeds or fails. Retry and error handling follow the same
    ''' pattern as the auction history save.
    ''' </summary>
    Private Sub Save_tbl_DEFAULT_SETTINGS()

        Try
            Dim lcl_SQL_DatabaseType As String = SQL_DatabaseType
            Dim lcl_SQL_ServerName As String = SQL_ServerName
            Dim lcl_SQL_ComputerName As String = SQL_ComputerName
            ' The connection string is replaced once before the loop and stays in force for every
            ' retry.
            oConnTowAdmin.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS").EndCurrentEdit()

                    Dim dsTemp As New DS_tbl_DEFAULT_SETTINGS
                    dsTemp = DS_tbl_DEFAULT_SETTINGS1.GetChanges()
                    If Not dsTemp Is Nothing Then

                        Try
                            ' Opened without a state check; each attempt's Finally blocks close
                            ' the connection again before the next retry.
                            oConnTowAdmin.Open()
                            DA_tbl_DEFAULT_SETTINGS.Update(dsTemp)
                            DS_tbl_DEFAULT_SETTINGS1.Merge(dsTemp)
                            DS_tbl_DEFAULT_SETTINGS1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrown so the loop's handler can decide between retrying and
                            ' failing.
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock detection and user prompting here match the auction history save,
                    ' including the count trace from 0 to 5.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Display Please Wait...
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            'Hide Please Wait...
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString + ": Save Default Settings (1)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Leaving by rethrow skips the flag reset after the loop, but the outer
                        ' Finally still restores the connection string.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString + ": Save Default Settings (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The configured values are read again at this point, so the restored connection
            ' string reflects them as they stand now.
            Dim lcl_SQL_DatabaseType As String = SQL_DatabaseType
            Dim lcl_SQL_ServerName As String = SQL_ServerName
            Dim lcl_SQL_ComputerName As String = SQL_ComputerName
            oConnTowAdmin.ConnectionString = SetConnectionString(lcl_SQL_DatabaseType, lcl_SQL_ServerName, lcl_SQL_ComputerName, False)
        End Try
    End Sub

    ''' <summary>
    ''' Saves tbl_RC_DATA in the same retry loop, but only after CheckDBConnection(True) approves
    ''' the connection.
    ''' </summary>
    Private Sub Save_tbl_RC_DATA()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked

                Try

                    Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").EndCurrentEdit()

                    Dim dsTemp As New DS_tbl_RC_DATA
                    dsTemp = DS_tbl_RC_DATA1.GetChanges()
                    If Not dsTemp Is Nothing Then

                        Try
                            ' When CheckDBConnection returns False, an exception is raised instead
                            ' of saving. Its message then goes through DBException like any other
                            ' failure, and that result decides whether it is retried.
                            If CheckDBConnection(True) = True Then
                                If oConnTowAdmin.State = ConnectionState.Closed Then
                                    oConnTowAdmin.Open()
                                End If
                                DA_tbl_RC_DATA.Update(dsTemp)
                                DS_tbl_RC_DATA1.Merge(dsTemp)
                                DS_tbl_RC_DATA1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" + Name + ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Display Please Wait...
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            'Hide Please Wait...
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString + ": Save_tbl_RC_DATA")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Uses the same label as the loop handler, so a non-lock failure appears twice in the
            ' log under one name.
            AppendSB(Name.ToString + ": Save_tbl_RC_DATA")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Saves tbl_NOTES and returns True unless the user declined to keep waiting or a non-lock
    ''' failure occurred; an empty change set also returns True. Exceptions are shown to the user
    ''' here and never reach the caller.
    ''' </summary>
    Private Function Save_tbl_NOTES() As Boolean
        Save_tbl_NOTES = False
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_NOTES1, "tbl_NOTES").EndCurrentEdit()

                    Dim dsTemp As New DS_tbl_NOTES
                    dsTemp = DS_tbl_NOTES1.GetChanges()
                    If Not dsTemp Is Nothing Then

                        Try
                            If CheckDBConnection(True) = True Then
                                If oConnTowAdmin.State = ConnectionState.Closed Then
                                    oConnTowAdmin.Open()
                                End If
                                DA_tbl_NOTES.Update(dsTemp)
                                DS_tbl_NOTES1.Merge(dsTemp)
                                DS_tbl_NOTES1.AcceptChanges()
                            Else
                                ' Same gate as in the RC data save; this message text is what
                                ' DBException sees.
                                Dim ex As New Exception("Database is in use; LocalStack:" + Name + ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' With KeepDBConnectionOpen set, the connection is left open after the
                            ' save. The loop's own Finally is empty, so nothing else here closes
                            ' it.
                            If KeepDBConnectionOpen Then
                            Else
                                oConnTowAdmin.Close()
                            End If
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Display Please Wait...
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            'Hide Please Wait...
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString + ": Save_tbl_NOTES")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            ' Reset for the next save; DBLockedProceed keeps its value because the return value
            ' below is read from it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString + ": Save_tbl_NOTES")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is False after a No answer or a non-lock failure, so the result stays
        ' False in those cases.
        If DBLockedProceed = True Then
            Save_tbl_NOTES = True
        End If

    End Function

    ''' <summary>
    ''' Saves tbl_LINKED_FILES in the shared retry loop, then trims four text columns in the
    ''' database, and returns DBLockedProceed as the success flag.
    ''' </summary>
    Private Function Save_tbl_LINKED_FILES() As Boolean

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Index 0 requires at least one readable row in the table. An empty table, a
                    ' deleted first row or a null column raises an exception here, which is ignored
                    ' because these results are not kept.
                    Try
                        DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_INVOICE_NUMBER.Trim()
                        DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION.Trim()
                        DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_NAME.Trim()
                        DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_TYPE.Trim()
                    Catch
                    End Try

                    Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").EndCurrentEdit()

                    Dim dsTemp As New DS_tbl_LINKED_FILES
                    dsTemp = DS_tbl_LINKED_FILES1.GetChanges()
                    If Not dsTemp Is Nothing Then

                        Try
                            ' Checked because KeepDBConnectionOpen may have left the connection
                            ' open after an earlier save.
                            If oConnTowAdmin.State = ConnectionState.Closed Then
                                oConnTowAdmin.Open()
                            End If
                            DA_tbl_LINKED_FILES.Update(dsTemp)
                            DS_tbl_LINKED_FILES1.Merge(dsTemp)
                            DS_tbl_LINKED_FILES1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Same connection rule as the notes save: the connection stays open
                            ' when KeepDBConnectionOpen is set.
                            If KeepDBConnectionOpen Then
                            Else
                                oConnTowAdmin.Close()
                            End If
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Display Please Wait...
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            'Hide Please Wait...
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString + ": Save_tbl_LINKED_FILES (1)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            ' Reset the shared flags; DBLockedProceed is kept, since both the trim step and the
            ' return value depend on it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString + ": Save_tbl_LINKED_FILES (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The trim statements cover every row in tbl_LINKED_FILES, not just the rows saved here.
        ' A failure here still reaches the caller as an exception.
        If DBLockedProceed = True Then
            ' The trim runs even when GetChanges found nothing to save, as long as the loop ended
            ' without a No answer or a non-lock failure.
            If oConnTowAdmin.State = ConnectionState.Closed Then
                oConnTowAdmin.Open()
            End If
            Try
            Using cmdTrim As New OleDbCommand("", oConnTowAdmin)
                ' LTRIM(RTRIM(x)) strips leading and trailing spaces, so "  A12 " becomes "A12".
                ' DS_tbl_LINKED_FILES1 is not refilled here, so its rows still hold the untrimmed
                ' text.
                cmdTrim.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_INVOICE_NUMBER = LTRIM(RTRIM(LINKED_FILE_INVOICE_NUMBER))"
                cmdTrim.ExecuteNonQuery()
                cmdTrim.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_LOCATION = LTRIM(RTRIM(LINKED_FILE_LOCATION))"
                cmdTrim.ExecuteNonQuery()
                cmdTrim.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_NAME = LTRIM(RTRIM(LINKED_FILE_NAME))"
                cmdTrim.ExecuteNonQuery()
                cmdTrim.CommandText = "UPDATE tbl_LINKED_FILES SET LINKED_FILE_TYPE = LTRIM(RTRIM(LINKED_FILE_TYPE))"
                cmdTrim.ExecuteNonQuery()
            End Using
            Finally
            ' The connection follows the same rule as the save: it is left open when
            ' KeepDBConnectionOpen is set.
            If KeepDBConnectionOpen Then
            Else
                oConnTowAdmin.Close()
            End If
            End Try
        End If
        ' True after a successful save and trim, False after a No answer or a non-lock failure.
        Return DBLockedProceed
    End Function

#End Region

End Class
