' Loads and saves the form's typed DataSets through OleDb data adapters. Every database call is
' wrapped in the same lock-retry loop, which is driven by the shared form fields DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedPause and DBLockedFail. On each pass a method sets its
' SELECT text where it builds one, opens OleDbConnection1, fills or updates, and closes the
' connection in a Finally. Errors that DBException classifies as locks are retried, and after five
' in a row the user is asked whether to keep waiting; any other error is logged with AppendSB and
' LogGSB, rethrown to the method's outer handler and shown in a message box. None of these methods
' lets an exception reach its caller, so DBLockedFail is the only sign that an operation gave up.
Imports Telerik.WinControls.UI
Partial Public Class IMPAVRReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_WS_TOWWEB1 using the column list from TowAdminGlobal.FieldList_tbl_WS_TOWWEB.
    ''' WhereClause is appended directly after the table name, so it must be empty or begin with a
    ''' space, as in " WHERE ...".
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)
        Try
            ' Starts each call clean: the retry count is zero, proceeding is allowed, and
            ' DBLockedFail is cleared so a failure from an earlier call does not show up as this
            ' call's result.
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            ' Each pass is one attempt; DBLocked stays True only while a lock error is being
            ' retried.
            While DBLocked
                Try
                    Me.OleDbSelectCommand2.CommandText = "SELECT " _
                     & TowAdminGlobal.FieldList_tbl_WS_TOWWEB() & " FROM tbl_WS_TOWWEB" & WhereClause
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    ' Clearing before Fill keeps the dataset to this query's rows instead of
                    ' adding them to a previous load. If Fill then fails, the dataset may be left
                    ' empty.
                    Me.DS_tbl_WS_TOWWEB1.Clear()
                    Me.DA_tbl_WS_TOWWEB.Fill(Me.DS_tbl_WS_TOWWEB1)
                    ' Logs only when at least one lock retry happened, so the status log shows
                    ' that the wait ended.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    ' DBException judges by the message text alone: True means the error is
                    ' treated as a lock and retried, False means it is a real error.
                    If DBException(ex.Message.ToString) Then
                        ' Worked count: failures one to five log "Retry 1 of 5" through "Retry 5
                        ' of 5" and leave DBLockedRetry at 5. The sixth failure reaches this
                        ' prompt instead of retrying at once.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No ends the loop without raising anything. DBLockedFail
                            ' stays True, which is the only signal the caller gets.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Both answers reset the count, so Yes allows five more retries before
                            ' the user is asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Busy-waits while DBLockedPause is True, then sets it back to True so
                            ' the next retry waits too. The empty loop ends only when the flag is
                            ' cleared outside this method.
                            While DBLockedPause
                                'Hold
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: it is logged, marked as failed, and rethrown to the
                        ' outer Catch, which shows it to the user.
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after success, after a lock retry and after a rethrow, so no attempt
                    ' leaves the connection open.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags for the next call. DBLockedFail is left as it is so the
            ' caller can tell whether the load gave up.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            ' Catches rethrown non-lock errors and anything thrown outside the inner Try. The
            ' error is logged a second time and shown in a modal box instead of being passed to
            ' the caller.
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Same lock-retry load as above for tbl_WS_AUCTION_HISTORY, and it also replaces a null
    ''' inventory ID on the first row.
    ''' </summary>
    Private Sub Load_tbl_WS_AUCTION_HISTORY(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Unlike the other loads, the column list is written out here, so it has to
                    ' match the columns of the typed tbl_WS_AUCTION_HISTORY table. The WhereClause
                    ' rule is the same: empty or starting with a space.
                    Me.OleDbSelectCommand4.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_" _
                    & "AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTIO" _
                    & "N_HISTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTOR" _
                    & "Y_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AU" _
                    & "CTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HIS" _
                    & "TORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID FROM tbl_WS_AUCTION_HIS" _
                    & "TORY" & WhereClause
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DS_tbl_WS_AUCTION_HISTORY1.Clear()
                    Me.DA_tbl_WS_AUCTION_HISTORY.Fill(Me.DS_tbl_WS_AUCTION_HISTORY1)
                    ' Only row 0 is checked. For example, if the first row's inventory ID is
                    ' DBNull, it becomes "" and is written back at once, while rows after it are
                    ' left alone. Because the save runs inside this Try, an exception it raises is
                    ' handled like one from Fill, and a lock repeats the whole fill.
                    If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                        If IsDBNull(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_INVENTORY_ID) Then
                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""
                            Save_tbl_WS_AUCTION_HISTORY()
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same five-retry prompt as the other loads.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits on the shared pause flag and re-arms it in the same way as the
                            ' tbl_WS_TOWWEB load.
                            While DBLockedPause
                                'Hold
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The "(1)" and "(2)" labels tell apart the inner log entry and the outer
                        ' one for the same failure.
                        AppendSB(Me.Name.ToString & ": Load Load AuctionHistory (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Shared flags are reset for the next call, and DBLockedFail keeps this call's
            ' outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load AuctionHistory (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_DB_PARAMETERS1 with whatever select command DA_tbl_DB_PARAMETERS already holds,
    ''' since no command text is set here. The retry and error handling are the same as in the other
    ''' loads.
    ''' </summary>
    Private Sub Load_tbl_DB_PARAMETERS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    ' Clearing first means a completed load holds only the current rows.
                    Me.DS_tbl_DB_PARAMETERS1.Clear()
                    Me.DA_tbl_DB_PARAMETERS.Fill(Me.DS_tbl_DB_PARAMETERS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    ' Lock errors are retried and other errors are rethrown, as in the other
                    ' loads.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Hold
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after each attempt, whatever the result.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Resets the flags for the next call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_COMPANY_INFO1 using the column list from FieldList_tbl_COMPANY_INFO.
    ''' WhereClause follows the same rule: empty or starting with a space.
    ''' </summary>
    Private Sub Load_tbl_COMPANY_INFO(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The query is rebuilt on each pass, so every retry runs the same statement.
                    Me.OleDbSelectCommand6.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & WhereClause
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DS_tbl_COMPANY_INFO1.Clear()
                    Me.DA_tbl_COMPANY_INFO.Fill(Me.DS_tbl_COMPANY_INFO1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five lock retries in a row, the user chooses between waiting again
                        ' and giving up with DBLockedFail set.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Hold
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every pass, so the next attempt opens it
                    ' fresh.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Resets the flags for the next call; DBLockedFail shows whether the user gave up.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes pending impound edits back to the database using the same lock-retry pattern. Changes
    ''' are accepted locally only after Update succeeds, and a retry reuses the same copy, so it
    ''' resends only the changes not yet written.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            ' Declared outside the loop so the copy survives retries; Nothing means no copy has
            ' been taken yet.
            Dim myDataSet As DS_tbl_IMPOUNDS = Nothing
            While DBLocked
                Try
                    ' Commits any edit still open in the controls bound to tbl_IMPOUNDS, so
                    ' GetChanges includes it.
                    Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                    ' The copy is taken once. Rows written before a lock are accepted in it, so
                    ' a retry sends only the rows still pending.
                    If myDataSet Is Nothing Then myDataSet = DS_tbl_IMPOUNDS1.GetChanges
                    ' GetChanges returns Nothing when no changes are pending; then no connection
                    ' is opened and the save counts as a success.
                    If myDataSet IsNot Nothing Then
                        Try
                            ' Opened without a state check because the Finally blocks close the
                            ' connection after each pass.
                            Me.OleDbConnection1.Open()
                            Me.DA_tbl_IMPOUNDS.Update(myDataSet)
                            ' Merge copies the values from the written copy back into the bound
                            ' dataset, and AcceptChanges then clears the pending flags so the same
                            ' rows are not sent again later.
                            Me.DS_tbl_IMPOUNDS1.Merge(myDataSet)
                            Me.DS_tbl_IMPOUNDS1.AcceptChanges()
                        Catch ex As System.Exception
                            AppendSB(Me.Name.ToString & ": Save Impound (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    ' A lock retry goes back to the top of the loop and reuses myDataSet instead
                    ' of calling GetChanges again.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits on the shared pause flag in the same way as the loads.
                            While DBLockedPause
                                'Hold
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock failure ends the save with DBLockedFail set. Changes not yet
                        ' written stay pending in DS_tbl_IMPOUNDS1.
                        AppendSB(Me.Name.ToString & ": Save Impound (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' A second Close after the inner Finally; closing an OleDbConnection that is
                    ' already closed has no effect.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags for the next database call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            ' Catches errors rethrown from the loop and shows them in a message box, so the caller
            ' learns of a failed save only through DBLockedFail.
            AppendSB(Me.Name.ToString & ": Save Impound (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub


End Class
