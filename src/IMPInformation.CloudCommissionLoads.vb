' Loads five tables from the OleDb database into the form's typed DataSets, each through the same
' lock-tolerant retry loop. Every loader resets the shared DBLocked* form fields, sets or keeps
' its SELECT, opens OleDbConnection1 when CheckDBConnection allows, clears its DataSet and fills
' it. When a failure is one that DBException reports as a lock, the loader waits and tries again,
' and it asks the user whether to keep waiting after five retries. Other errors are logged through
' AppendSB and LogGSB and rethrown, then caught again at the outer level and shown in a message
' box. Because the loaders share the retry fields and reset them on entry, DBLockedProceed and
' DBLockedFail after a call describe only the most recent load. The commission-rate loader also
' shows or hides the rate-selection controls after a successful load.
Imports System.Data.OleDb

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_WS_TOWWEB1 with the columns that FieldList_tbl_WS_TOWWEB returns, filtered by
    ''' WhereClause, retrying while the database reports a lock.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)
        Try
            ' Resets the shared retry state: no retries yet and no failure recorded, proceeding
            ' assumed, and DBLocked set True so the loop below runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass is one attempt. The loop ends when an attempt succeeds, when the user
            ' declines to keep waiting, or when a non-lock error is rethrown.
            While DBLocked
                Try
                    ' WhereClause is appended straight after the table name, so a caller must pass
                    ' its own leading space and WHERE keyword, or nothing to read all rows.
                    OleDbSelectCommand12.CommandText = "SELECT " & FieldList_tbl_WS_TOWWEB() & " FROM tbl_WS_TOWWEB" & WhereClause
                    ' When CheckDBConnection returns False, the attempt is turned into an
                    ' exception so that it goes through the same lock test in the Catch below.
                    If CheckDBConnection(True) Then
                        ' Only a closed connection is opened, so a connection left open because of
                        ' KeepDBConnectionOpen is reused.
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Clearing first makes the DataSet hold only this query's rows instead of
                        ' adding them to rows from an earlier load.
                        DS_tbl_WS_TOWWEB1.Clear()
                        DA_tbl_WS_TOWWEB.Fill(DS_tbl_WS_TOWWEB1)
                    Else
                        Dim NoDBConnection As New System.Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw NoDBConnection
                    End If
                    ' A nonzero count means at least one earlier attempt hit a lock, so this
                    ' success is logged as the lock clearing.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Ends the loop after a successful attempt.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure counts
                    ' as a lock to retry. Any other failure goes to the Else branch.
                    If DBException(ex.Message.ToString) Then
                        ' The counter starts at 0, so the sixth consecutive lock failure reaches
                        ' the prompt. Example: failures one to five log Retry 1 to Retry 5 of 5
                        ' and raise the counter to 5, then the sixth shows the dialog.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            ' Answering No stops the loop with DBLockedProceed False and
                            ' DBLockedFail True. Answering Yes keeps looping.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then

                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else

                                AppendSB("Yes")
                            End If

                            ' The counter is reset for both answers, so a Yes buys a fresh run of
                            ' five retries before the next prompt.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' This block is skipped after a No, so no retry message is logged and no
                        ' wait happens.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The attempt waits here while DBLockedPause is True. The next attempt
                            ' starts once the flag is False, and the flag is then set back to True
                            ' so the following retry waits again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock failure is logged, marks the load as failed and is rethrown.
                        ' The outer Catch then logs it a second time and shows it.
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
                    ' This runs after every attempt, including successes and rethrows, so without
                    ' KeepDBConnectionOpen each retry opens the connection again.
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            'Restore the evironment to the default state
            DBLocked = True
            ' These resets are skipped when a non-lock error leaves the loop, so DBLocked then
            ' stays False from the inner Catch. DBLockedProceed and DBLockedFail keep the outcome
            ' in either case.
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' This Catch is reached by a rethrown non-lock error or by an error inside the inner
            ' Catch itself. The error is logged and shown here and is not passed on to the caller.
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal error box is open and are lowered
            ' once it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        'Process the dataset
        If DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Runs the same retry loop with a fixed column list, then replaces a null inventory ID on the
    ''' first loaded row.
    ''' </summary>
    Private Sub Load_tbl_WS_AUCTION_HISTORY(ByVal WhereClause As String)
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The column list is written out here instead of coming from a field-list
                    ' helper. WhereClause follows the same leading-space rule as the other
                    ' loaders.
                    OleDbSelectCommand13.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID" & " FROM tbl_WS_AUCTION_HISTORY" & WhereClause
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_WS_AUCTION_HISTORY1.Clear()
                        DA_tbl_WS_AUCTION_HISTORY.Fill(DS_tbl_WS_AUCTION_HISTORY1)
                        ' Only row 0 is checked. Any other row with a null inventory ID is left as
                        ' loaded.
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                            If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).IsNull("WS_AUCTION_HISTORY_INVENTORY_ID") Then
                                ' The typed setter replaces the null with an empty string, and
                                ' Save_tbl_WS_AUCTION_HISTORY writes the change back inside this
                                ' attempt. A failure during the save is therefore handled by the
                                ' same Catch as a failure during the fill, and a lock retry
                                ' repeats the Clear and the Fill.
                                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""
                                Save_tbl_WS_AUCTION_HISTORY()
                            End If
                        End If
                    Else
                        Dim NoDBConnection As New System.Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw NoDBConnection
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then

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
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The label in parentheses tells this inner log entry apart from the outer
                        ' entry marked (2).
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
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            'Restore the evironment to the default state
            DBLocked = True
            ' These resets are skipped under the same rule as in Load_tbl_WS_TOWWEB: a non-lock
            ' error that leaves the loop bypasses them.
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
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
        'Process the dataset
        If DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Fills DS_tbl_DB_PARAMETERS1 through the same retry loop. The adapter's select command is not
    ''' changed here, so DA_tbl_DB_PARAMETERS runs whatever command text it already holds.
    ''' </summary>
    Private Sub Load_tbl_DB_PARAMETERS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The connection check comes first here because no command text is built for
                    ' this table.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_DB_PARAMETERS1.Clear()
                        DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                    Else
                        Dim NoDBConnection As New System.Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw NoDBConnection
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then

                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else

                                AppendSB("Yes")
                            End If

                            ' As in the other loaders, a Yes restarts the count at 0 and gives
                            ' five more retries before the next prompt.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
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
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            'Restore the evironment to the default state
            DBLocked = True
            ' These restore the flags that the next loader would otherwise find in the state left
            ' by this loop.
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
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
        'Process the dataset
        If DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Loads the IMP base-tow and mileage commission rows for the invoice held in IMPSQLCriteria.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The type IMP and the descriptions BASE TOW and MILEAGE are fixed in the SQL.
                    ' Only the invoice is supplied at run time, through the ? placeholder.
                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_INVOICE = ?) AND (COMMISSION_TYPE = 'IMP') AND ((COMMISSION_DESCRIPTION = 'BASE TOW') OR (COMMISSION_DESCRIPTION = 'MILEAGE'))"
                    ' OleDb binds ? placeholders by position, not by name, so the collection is
                    ' cleared first to keep exactly one parameter across retries and repeated
                    ' calls.
                    DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                    ' Concatenating with "" makes the value a String, so a Nothing IMPSQLCriteria
                    ' still produces a parameter value.
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", "" & IMPSQLCriteria)
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_COMMISSION1.Clear()
                        ' Rows come back only when an invoice matches all three conditions. An
                        ' empty result still counts as a successful attempt and ends the loop.
                        DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                    Else
                        Dim NoDBConnection As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw NoDBConnection
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then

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
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The inner Catch rethrows this error, and the outer Catch below handles
                        ' it, so Load_tbl_COMMISSION itself does not throw.
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            'Restore the evironment to the default state
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' The caller receives no error from this method. DBLockedProceed being False after the
            ' call is the only sign that the commission rows did not load.
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        'Process the dataset
        If DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Loads every commission rate row, then shows or hides the rate-selection controls depending
    ''' on whether any rate exists.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' There is no WHERE clause, so every rate row is read.
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " FROM tbl_COMMISSION_RATE"
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_COMMISSION_RATE1.Clear()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim NoDBConnection As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw NoDBConnection
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then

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
                            ' The counter is raised only after the message is logged, which is why
                            ' the message adds 1 to show the attempt about to run.
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            'Restore the evironment to the default state
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        'Process the dataset
        If DBLockedProceed Then

            ' The binding manager's Count is the number of rows the form sees in
            ' tbl_COMMISSION_RATE. This check runs only when the load went ahead, so after a No or
            ' an error the controls keep their current state.
            If Me.BindingContext.Item(Me.DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                ' When rates exist, only the label is hidden, and the radio control and combo keep
                ' their existing visibility.
                MSClblRateSelect.Visible = False
            Else  'There is no rate table set, allow the user to set custom rates
                ' When there are no rates, both selectors are hidden and the label is repurposed
                ' to point the user to the Configuration Menu.
                MSCradRateSelect.Visible = False
                MSCcboRateSelect.Visible = False
                MSClblRateSelect.Text = "Custom rates can be set in the Configuration Menu"
            End If
        Else

        End If

    End Sub

End Class
