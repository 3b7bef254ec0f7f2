' Five routines load or save table data between an OleDb database and the form's typed datasets,
' each wrapped in the same lock-retry loop. They share the form fields DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause. Each routine resets them, repeats its fill or
' update until it succeeds or the user stops waiting, and leaves DBLockedProceed and DBLockedFail
' set for callers to read. Errors that DBException classifies as lock errors are retried, and the
' user is asked whether to keep waiting after five retries. Other errors are written to the status
' log through AppendSB and LogGSB and then shown in a message box.
#Region "Option Statements"

Option Explicit On
Option Strict Off
#End Region
Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

#Region "Load_tbl_NOTES"
    ''' <summary>
    ''' Fills DS_tbl_NOTES1 with the notes matching parSQLWhereClause, newest NOTES_DATE first, and
    ''' returns the number of rows bound to it. The clause is appended verbatim between the table
    ''' name and ORDER BY, so it must begin with a space, for example " WHERE ...", or be empty to
    ''' load every note.
    ''' </summary>
    Private Function Load_tbl_NOTES(ByVal parSQLWhereClause As String) As Integer
        Try
            ' Resets the shared lock state so a previous call's retries or failure do not carry
            ' over; DBLocked True is what lets the loop run at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Loops until a fill succeeds or an error handler clears DBLocked; each lock error
            ' passes through the catch below and comes back here for another attempt.
            While (DBLocked)
                Try
                    DA_tbl_NOTES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_NOTES() & " FROM tbl_NOTES" & parSQLWhereClause & " ORDER BY NOTES_DATE DESC"
                    ' When CheckDBConnection refuses, the throw below sends control to the same
                    ' catch as a real database error, so whether it is retried depends on how
                    ' DBException reads its message.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Clearing first means a retried fill never stacks rows on top of a
                        ' partial earlier load.
                        DS_tbl_NOTES1.Clear()
                        DA_tbl_NOTES.Fill(DS_tbl_NOTES1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw ex
                    End If
                    ' A nonzero count means at least one lock was hit before this attempt
                    ' succeeded, so the log records that the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors keep DBLocked True so the loop retries; any other error sets the
                    ' exit flags and is rethrown to the outer catch.
                    If (DBException(ex.Message.ToString)) Then
                        ' After five counted retries the user chooses: No ends the loop with
                        ' DBLockedProceed False, and Yes restarts the count at zero so five more
                        ' attempts follow before the next prompt.
                        If (DBLockedRetry >= 5) Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                            ' The retry number shown is one ahead of the counter; the first lock
                            ' logs "Retry 1 of 5" and leaves DBLockedRetry at 1, and the sixth
                            ' lock, with the counter at 5, triggers the prompt above.
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause becomes False; none of these routines ever
                            ' clears it, so only code elsewhere can end the wait, after which it
                            ' is set back to True for the next retry.
                            While DBLockedPause = True 'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Load_tbl_NOTES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The exit flags are already set, so the outer catch only reports the
                        ' error, and the method then returns 0.
                        Throw (ex)
                    End If
                Finally
                    ' KeepDBConnectionOpen lets the connection stay open across calls; otherwise
                    ' it is closed after every attempt, successful or not.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Puts the lock fields back to their starting values, while DBLockedProceed and
            ' DBLockedFail keep the outcome for the caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": " & "Load_tbl_NOTES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False when the user stopped waiting or a non-lock error occurred, so
        ' 0 then stands for failure as well as for no rows.
        If DBLockedProceed Then
            ' The count comes from the form's currency manager for the tbl_NOTES table, so it
            ' reflects the rows visible through that binding.
            Return BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count
        Else
            Return 0
        End If
    End Function
#End Region

#Region "Load_tbl_CHARGES_IMPOUND"
    ''' <summary>
    ''' Loads the impound charge rows whose CHARGE_ID equals parChargeID into
    ''' DS_tbl_CHARGES_IMPOUND1 and returns the bound row count, or 0 on failure, using the same
    ''' retry flow as Load_tbl_NOTES.
    ''' </summary>
    Private Function Load_tbl_CHARGES_IMPOUND(ByVal parChargeID As Integer) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While (DBLocked)
                Try
                    If CheckDBConnection(True) Then
                        ' The integer ID is formatted straight into the clause, for example 42
                        ' giving "WHERE CHARGE_ID = 42", so no quoting is involved.
                        DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND WHERE CHARGE_ID = " & parChargeID.ToString
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_CHARGES_IMPOUND1.Clear()
                        DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw ex
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Same lock handling as in Load_tbl_NOTES: up to five retries, then a prompt,
                    ' with non-lock errors rethrown after logging.
                    If (DBException(ex.Message.ToString)) Then
                        If (DBLockedRetry >= 5) Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Load_CHARGES_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If
                Finally
                    ' Unlike Load_tbl_NOTES, this closes the connection after every attempt
                    ' whatever KeepDBConnectionOpen says.
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": " & "Load_CHARGES_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Returns 0 when the user gave up or a non-lock error occurred, otherwise the number of
        ' rows bound to tbl_CHARGES_IMPOUND.
        If DBLockedProceed Then
            Return BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
        Else
            Return 0
        End If
    End Function
#End Region
#Region "Load_tbl_PRINT_MGR"
    ''' <summary>
    ''' Fills DS_tbl_PRINT_MGR1 with the print-queue columns, filtered by parWhereClause, which is
    ''' appended verbatim and so must start with a space or be empty. It returns nothing, so callers
    ''' learn of failure only through DBLockedFail and DBLockedProceed.
    ''' </summary>
    Private Sub Load_tbl_PRINT_MGR(ByVal parWhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While (DBLocked)
                Try
                    ' Unlike the other loaders, there is no CheckDBConnection step and no ORDER
                    ' BY, so rows come back in whatever order the database supplies.
                    DA_tbl_PRINT_MGR.SelectCommand.CommandText = "SELECT PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_MGR_STATUS, PRINT_MGR_DATE FROM tbl_PRINT_MGR" & parWhereClause
                    ' The dataset is cleared before the connection opens, so after a lock error it
                    ' stays empty until a later attempt succeeds.
                    DS_tbl_PRINT_MGR1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DA_tbl_PRINT_MGR.Fill(DS_tbl_PRINT_MGR1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock handling matches the other routines.
                    If (DBException(ex.Message.ToString)) Then
                        If (DBLockedRetry >= 5) Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged but not rethrown, so the loop ends quietly
                        ' with DBLockedFail True and no message box is shown.
                        AppendSB(Name.ToString & ": " & "Load PrintMGR (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    ' Closes after every attempt regardless of KeepDBConnectionOpen.
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": " & "Load PrintMGR (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
#End Region
#Region "Save_tbl_PRINT_MGR"
    ''' <summary>
    ''' Writes pending changes in DS_tbl_PRINT_MGR1 back to tbl_PRINT_MGR through the adapter,
    ''' retrying on lock errors like the loaders.
    ''' </summary>
    Private Sub Save_tbl_PRINT_MGR()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While (DBLocked)
                Try
                    ' Commits any edit still in progress on the bound current row so that
                    ' GetChanges includes it.
                    Me.BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").EndCurrentEdit()
                    Dim LocalChanges As New DS_tbl_PRINT_MGR
                    ' GetChanges returns Nothing when no row was added, changed or deleted; then
                    ' the database is skipped and the loop ends as a success.
                    LocalChanges = CType(DS_tbl_PRINT_MGR1.GetChanges, DS_tbl_PRINT_MGR)
                    If Not IsNothing(LocalChanges) Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DA_tbl_PRINT_MGR.Update(LocalChanges)
                            ' Merging the adapter's result back brings values set during the
                            ' update into the main dataset, and AcceptChanges then marks every row
                            ' unchanged so a later save does not resend them.
                            DS_tbl_PRINT_MGR1.Merge(LocalChanges)
                            DS_tbl_PRINT_MGR1.AcceptChanges()
                        Catch ex As Exception
                            ' Logged here and rethrown, so the outer catch decides whether it was
                            ' a lock; a lock error is therefore logged again on every retry.
                            AppendSB(Name.ToString & ": " & "Save PrintMGR1 (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw (ex)
                        Finally
                            ' The connection is closed here and again in the outer Finally,
                            ' whatever KeepDBConnectionOpen says.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors retry with the usual five-then-prompt rule; other errors are
                    ' rethrown to the outermost catch for the message box.
                    If (DBException(ex.Message.ToString)) Then
                        If (DBLockedRetry >= 5) Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Save PrintMGR1 (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Lock fields go back to their starting values, while DBLockedFail and DBLockedProceed
            ' keep the outcome for callers.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": " & "Save PrintMGR1 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
#End Region
#Region "Save_tbl_WS_AUCTION_HISTORY"
    ''' <summary>
    ''' Saves pending changes in DS_tbl_WS_AUCTION_HISTORY1 to the database with the same
    ''' change-set, merge and retry steps as Save_tbl_PRINT_MGR, but checks CheckDBConnection first
    ''' and honours KeepDBConnectionOpen.
    ''' </summary>
    Private Sub Save_tbl_WS_AUCTION_HISTORY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While (DBLocked)
                Try
                    Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").EndCurrentEdit()
                    Dim LocalChanges As New DS_tbl_WS_AUCTION_HISTORY
                    ' Nothing is returned when there are no changes, and the save then counts as
                    ' an immediate success.
                    LocalChanges = CType(DS_tbl_WS_AUCTION_HISTORY1.GetChanges, DS_tbl_WS_AUCTION_HISTORY)
                    If Not IsNothing(LocalChanges) Then
                        Try
                            ' A refused connection check becomes an exception with a "Database is
                            ' in use" message, which the outer catch passes to DBException to
                            ' decide whether to retry.
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_WS_AUCTION_HISTORY.Update(LocalChanges)
                                ' The merge and AcceptChanges run only after Update returns
                                ' without error, so rows stay marked as changed and are sent again
                                ' on the next attempt if the write fails.
                                DS_tbl_WS_AUCTION_HISTORY1.Merge(LocalChanges)
                                DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack :" & Name & ": LoadDS")
                                Throw ex
                            End If

                        Catch ex As Exception
                            AppendSB(Name.ToString & ": " & "Save AuctionHistory (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw (ex)
                        Finally
                            ' Both Finally blocks honour KeepDBConnectionOpen, so with it True the
                            ' connection stays open after this save.
                            If KeepDBConnectionOpen = False Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Lock handling matches the other routines; other errors are rethrown and
                    ' shown by the outermost catch.
                    If (DBException(ex.Message.ToString)) Then
                        If (DBLockedRetry >= 5) Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True 'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": " & "Save AuctionHistory (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex)
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' Lock fields go back to their starting values; DBLockedFail and DBLockedProceed keep
            ' this save's outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reports anything not handled inside the loop, including rethrown non-lock errors,
            ' and keeps both pause flags True while the message box is open.
            AppendSB(Name.ToString & ": " & "Save AuctionHistory (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
#End Region
End Class
