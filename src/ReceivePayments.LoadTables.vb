' Loads five of the form's datasets from the database through OleDbConnection1: payments
' transport, billing, property, agency and impound print data. Each loader sets its adapter's
' select text when it builds one, opens the shared connection if it is closed, clears its dataset
' and fills it, and closes the connection in a Finally on every pass. All five share the DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause fields, so a loader run during
' another would overwrite that loader's state. Errors that DBException classes as locks are
' retried in rounds of five, with a Yes/No wait prompt between rounds. Any other error is logged
' through AppendSB and LogGSB and shown in a message box.
Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_PAYMENTS_TRANSPORT1 using a filter from the caller. WhereClause is joined
    ''' straight after the table name with no separator, so it must be empty or start with a space:
    ''' " WHERE ID = 7" gives "... FROM tbl_PAYMENTS_TRANSPORT WHERE ID = 7", and an empty clause
    ''' loads the whole table. The outer Catch takes every error, so nothing reaches the caller,
    ''' which reads DBLockedFail and DBLockedProceed to learn how the load ended.
    ''' </summary>
    Private Sub Load_tbl_PAYMENTS_TRANSPORT(WhereClause As String)
        Try
            'Load Data
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass is one load attempt. DBLocked is cleared only by a successful fill, a No
            ' answer to the wait prompt, or an error that is not a lock.
            Do While DBLocked
                Try
                    ' The text is rebuilt on every pass, so a retry repeats the same field list
                    ' and filter.
                    DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PAYMENTS_TRANSPORT() & " FROM tbl_PAYMENTS_TRANSPORT" & WhereClause
                    ' When CheckDBConnection(True) returns False, the throw below sends the pass
                    ' to the Catch. There DBException decides from the message whether the pass
                    ' counts as a lock and is retried.
                    If CheckDBConnection(True) Then ' Check for Connection
                        ' The Finally closes the connection after each pass, so each retry opens
                        ' it again here.
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then ' Check for Closed Connection
                            Me.OleDbConnection1.Open() ' Open the Connection.
                        End If
                        ' Clearing before Fill replaces the old rows rather than adding to them.
                        ' If Fill then fails, the earlier rows are already gone, and that still
                        ' holds when the user stops waiting.
                        Me.DS_tbl_PAYMENTS_TRANSPORT1.Clear()
                        Me.DA_tbl_PAYMENTS_TRANSPORT.Fill(Me.DS_tbl_PAYMENTS_TRANSPORT1)
                    Else ' Connection is busy
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    ' Recovery is logged only when at least one earlier pass failed with a lock.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Reached only when Fill did not throw, and this ends the loop.
                    DBLocked = False
                Catch ex As Exception ' Error Detection
                    If DBException(ex.Message.ToString) Then
                        ' Trace: passes 1 to 5 fail with a lock and log "Retry 1 of 5" through
                        ' "Retry 5 of 5", leaving DBLockedRetry at 5, so the sixth failure reaches
                        ' this prompt. Yes resets the count, and the next message reads "Retry 1
                        ' of 5" again. No ends the loop without raising and leaves DBLockedFail
                        ' True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause stays True only while the prompt is open.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False ' End the Loop.
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The count is reset after either answer. After a No it no longer
                            ' matters, because the loop is ending.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' This is False only after a No answer, which skips the wait and lets the
                        ' loop end.
                        If DBLockedProceed Then
                            ' The number is formed before the increment, so it names the attempt
                            ' about to be made.
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False, then sets it back to True so the
                            ' next retry waits again. This method never sets it False itself.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Not a database lock
                        ' A non-lock error is logged, the flags are set to end the loop as a
                        ' failure, and the error is raised again to the outer Catch, which logs it
                        ' a second time and shows it. The reset after the loop is skipped on this
                        ' path, so DBLocked is left False.
                        AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_TRANSPORT")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs whichever way the pass ends: fill, lock retry or raised error.
                    Me.OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags to their starting values for the next loader. This line is
            ' reached after a successful fill or a No answer.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Final handler for everything raised above, including non-lock errors raised again
            ' from the inner Catch. It shows the message and stack in a modal box and does not
            ' raise.
            AppendSB(Me.Name.ToString & ": Load_tbl_PAYMENTS_TRANSPORT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay True only while the error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else

        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_BILLING1 with billing rows whose INACTIVE is false, sorted by BILLING_NAME. It
    ''' uses the same lock-retry loop and flag handling as Load_tbl_PAYMENTS_TRANSPORT and takes no
    ''' filter from the caller.
    ''' </summary>
    Private Sub Load_tbl_BILLING()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Only the boolean literal differs between the cases. "SQL" compares INACTIVE
                    ' with 0, while "MDE" and any other value use FALSE; for example,
                    ' SQL_DatabaseType = "SQL" gives "... WHERE (INACTIVE = 0) ORDER BY
                    ' BILLING_NAME ASC".
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            Me.DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME ASC"
                        Case Is = "SQL"
                            Me.DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME ASC"
                        Case Else
                            Me.DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE (INACTIVE = FALSE) ORDER BY BILLING_NAME ASC"
                    End Select
                    ' A False result becomes an exception that the Catch below sorts into a lock
                    ' or another error.
                    If CheckDBConnection(True) Then ' Check for Connection
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then ' Check for Closed Connection
                            Me.OleDbConnection1.Open() ' Open the Connection.
                        End If
                        ' Old billing rows are dropped before Fill, so a failed load leaves them
                        ' gone.
                        Me.DS_tbl_BILLING1.Clear()
                        Me.DA_tbl_BILLING.Fill(Me.DS_tbl_BILLING1)
                    Else ' Connection is busy
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception ' Error Detection
                    If DBException(ex.Message.ToString) Then
                        ' The prompt comes after every fifth lock failure in a row, and Yes starts
                        ' a new round of five.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False ' End the Loop.
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is False before the next pass.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Not a database lock
                        ' Non-lock errors are logged under this method's name, then raised again
                        ' to the outer handler, which skips the flag reset below.
                        AppendSB(Me.Name.ToString & ": Load_tbl_BILLING")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closed after every pass, so the next retry reopens the connection.
                    Me.OleDbConnection1.Close()
                End Try
            Loop
            ' The shared flags are reset only when the loop ends normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_BILLING")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else

        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_PROPERTY1 with properties whose PROPERTY_INACTIVE is false, ordered by
    ''' PROPERTY_NAME. The retry loop and flag handling match the other loaders.
    ''' </summary>
    Private Sub Load_tbl_PROPERTY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The flag column here is PROPERTY_INACTIVE, not INACTIVE. "SQL" compares it
                    ' with 0, and "MDE" or any other value compares it with FALSE.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            Me.DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = FALSE) ORDER BY PROPERTY_NAME ASC"
                        Case Is = "SQL"
                            Me.DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_NAME ASC"
                        Case Else
                            Me.DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = FALSE) ORDER BY PROPERTY_NAME ASC"
                    End Select
                    If CheckDBConnection(True) Then ' Check for Connection
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then ' Check for Closed Connection
                            Me.OleDbConnection1.Open() ' Open the Connection.
                        End If
                        ' The earlier property rows are lost before Fill runs, even if the fill
                        ' later fails.
                        Me.DS_tbl_PROPERTY1.Clear()
                        Me.DA_tbl_PROPERTY.Fill(Me.DS_tbl_PROPERTY1)
                    Else ' Connection is busy
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception ' Error Detection
                    If DBException(ex.Message.ToString) Then
                        ' Sixth lock failure in a row: the user chooses whether to start another
                        ' round of five or give up.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False ' End the Loop.
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is False, then sets it True again for the
                            ' next retry.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Not a database lock
                        ' The error is logged here and again by the outer handler after it is
                        ' raised.
                        AppendSB(Me.Name.ToString & ": Load_tbl_PROPERTY")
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
            Loop
            ' Restored only after a success or a No answer.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_PROPERTY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else

        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_AGENCY1 with agencies whose INACTIVE is false, ordered by AGENCY_NAME, using
    ''' the same lock-retry loop as the other loaders.
    ''' </summary>
    Private Sub Load_tbl_AGENCY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' "SQL" compares INACTIVE with 0, and "MDE" or any unlisted value compares it
                    ' with FALSE.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            Me.DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY WHERE (INACTIVE = FALSE) ORDER BY AGENCY_NAME ASC"
                        Case Is = "SQL"
                            Me.DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY WHERE (INACTIVE = 0) ORDER BY AGENCY_NAME ASC"
                        Case Else
                            Me.DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY WHERE (INACTIVE = FALSE) ORDER BY AGENCY_NAME ASC"
                    End Select
                    If CheckDBConnection(True) Then ' Check for Connection
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then ' Check for Closed Connection
                            Me.OleDbConnection1.Open() ' Open the Connection.
                        End If
                        ' Clearing first means that a No answer to the wait prompt leaves the
                        ' agency rows gone.
                        Me.DS_tbl_AGENCY1.Clear()
                        Me.DA_tbl_AGENCY.Fill(Me.DS_tbl_AGENCY1)
                    Else ' Connection is busy
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception ' Error Detection
                    If DBException(ex.Message.ToString) Then
                        ' DBLockedRetry reaches 5 after five failed passes, so the prompt shows on
                        ' the sixth.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False ' End the Loop.
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Busy-waits on DBLockedPause between retries.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Not a database lock
                        ' Ends the loop as a failure and hands the error to the outer Catch for
                        ' the message box.
                        AppendSB(Me.Name.ToString & ": Load_tbl_AGENCY")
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
            Loop
            ' Flag reset, skipped when a non-lock error was raised.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_AGENCY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills DS_qry_IMPOUND_PRINT_DATA1 using the adapter's existing select command. No command
    ''' text is set here, so every pass, retries included, runs whatever DA_qry_IMPOUND_PRINT_DATA
    ''' already holds.
    ''' </summary>
    Private Sub Load_qry_IMPOUND_PRINT_DATA()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' As in the other loaders, a False result is thrown and sorted by DBException
                    ' in the Catch.
                    If CheckDBConnection(True) Then ' Check for Connection
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then ' Check for Closed Connection
                            Me.OleDbConnection1.Open() ' Open the Connection.
                        End If
                        ' Cleared before Fill, so a failed fill leaves no earlier rows in the
                        ' dataset.
                        Me.DS_qry_IMPOUND_PRINT_DATA1.Clear()
                        Me.DA_qry_IMPOUND_PRINT_DATA.Fill(Me.DS_qry_IMPOUND_PRINT_DATA1)
                    Else ' Connection is busy
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception ' Error Detection
                    If DBException(ex.Message.ToString) Then
                        ' Five lock failures in a row lead to the wait prompt, where No ends the
                        ' load with DBLockedFail True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False ' End the Loop.
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is False, then sets it True again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else ' Not a database lock
                        ' A non-lock error ends the loop and is raised to the outer handler, which
                        ' logs it again and shows it.
                        AppendSB(Me.Name.ToString & ": Load_qry_IMPOUND_PRINT_DATA")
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
            Loop
            ' The shared flags are returned to their starting state for whichever loader runs
            ' next.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_qry_IMPOUND_PRINT_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
End Class
