' Loads and saves several typed DataSets for this form through OLE DB data adapters on one shared
' connection, wrapping each operation in the same lock-retry loop. Each method resets the shared
' DBLocked* fields and attempts the work. On an exception it asks DBException whether the message
' means a locked database; if so it logs, waits on DBLockedPause and tries again, asking the user
' after five lock failures in a row. Other errors are logged, rethrown to the method's outer
' handler and shown in a message box rather than passed to the caller. Saves send only changed
' rows and then accept them, so the in-memory DataSets match the database afterwards.
Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

#Region " DA, SS, SQL "

    ''' <summary>
    ''' Fills DS_tbl_DB_PARAMETERS1 from DA_tbl_DB_PARAMETERS using whatever select command the
    ''' adapter already holds.
    ''' </summary>
    Private Sub Load_tbl_DB_PARAMETERS(WhereClause As String)

        Try
            ' Reset the shared retry state at entry: DBLocked True keeps the loop running until a
            ' fill succeeds or the user abandons it, and DBLockedFail records that abandonment for
            ' after the call.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' The connection is opened only when closed; the Finally closes it after every
                    ' attempt, so each retry reopens it.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Fill merges into existing rows by primary key, or appends without one, so
                    ' clearing first leaves only the latest query result.
                    DS_tbl_DB_PARAMETERS1.Clear()
                    DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)

                    ' Logged only when at least one locked attempt came before this success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception

                    ' DBException decides from the message text alone whether the failure is a
                    ' lock worth retrying.
                    If DBException(ex.Message.ToString) Then
                        ' Trace: the first lock failure sees DBLockedRetry 0, logs "Retry 1 of 5"
                        ' and increments it to 1, and the fifth leaves it at 5, so the sixth
                        ' failure reaches this prompt. Answering Yes resets it to 0 and the count
                        ' restarts at "Retry 1 of 5".
                        If DBLockedRetry >= 5 Then    'if greater than limit, ask user
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            ' Answering No ends the loop without rethrowing, so the method returns
                            ' normally with DBLockedFail True and nothing loaded.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins while DBLockedPause is True. These methods only ever set it to
                            ' True, so the release has to come from elsewhere, as the inner
                            ' comment says.
                            While DBLockedPause
                                'loop until released by preexisting call
                            End While
                            ' Re-armed so that the next locked attempt also blocks until it is
                            ' released.
                            DBLockedPause = True
                        End If

                    Else
                        ' A non-lock error is logged with its stack, ends the loop and is
                        ' rethrown, so the Finally closes the connection before the outer handler
                        ' reports it.
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' Rethrowing skips the post-loop reset below, so on this path DBLocked
                        ' stays False.
                        Throw ex
                    End If

                Finally
                    ' Closed on every attempt, unlike the auction history load, which honours
                    ' KeepDBConnectionOpen.
                    OleDbConnection1.Close()
                End Try
            End While

            ' Restore the shared flags to their entry defaults for the next call; DBLockedFail
            ' keeps the value set above.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Catches rethrown non-lock errors, logs them a second time and shows them; the caller
            ' never sees the exception.
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are raised around the modal box and lowered after it
            ' closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       ex.Message & vbNewLine &
                       ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then


        Else


        End If
    End Sub

    ''' <summary>
    ''' Same retry pattern applied to DS_tbl_VERSIONS1. Save_tbl_VERSIONS later indexes row 0 of
    ''' this table, so it depends on this load having returned a row.
    ''' </summary>
    Private Sub Load_tbl_VERSIONS(WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Cleared first so a repeated load replaces the rows rather than merging into
                    ' them.
                    DS_tbl_VERSIONS1.Clear()
                    DA_tbl_VERSIONS.Fill(DS_tbl_VERSIONS1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception

                    ' Lock handling matches Load_tbl_DB_PARAMETERS: five retries, then a Yes/No
                    ' prompt that either restarts the count or abandons the load.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then    'if greater than limit, ask user
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits for DBLockedPause to be released before the next attempt, then
                            ' re-arms it.
                            While DBLockedPause
                                'loop until released by preexisting call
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

                        ' Rethrown to reach the outer handler once the Finally has closed the
                        ' connection; the post-loop reset is skipped.
                        Throw ex
                    End If

                Finally
                    OleDbConnection1.Close()
                End Try
            End While

            ' Restore the shared retry flags after a normal exit from the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Logs the error again and reports it; it does not reach the caller.
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       ex.Message & vbNewLine &
                       ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then


        Else


        End If
    End Sub

    ''' <summary>
    ''' Loads the tbl_WS_AUCTION_HISTORY rows that match WhereClause. When the first row has no
    ''' inventory id, it writes an empty string there and saves it back at once.
    ''' </summary>
    Private Sub Load_tbl_WS_AUCTION_HISTORY(WhereClause As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' WhereClause is joined directly after the table name, so it must begin with a
                    ' space: " WHERE WS_AUCTION_HISTORY_ID = 7" gives "...FROM
                    ' tbl_WS_AUCTION_HISTORY WHERE WS_AUCTION_HISTORY_ID = 7", and "" selects
                    ' every row. The text is rebuilt on each retry.
                    DA_tbl_WS_AUCTION_HISTORY.SelectCommand.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID " &
                        "FROM tbl_WS_AUCTION_HISTORY" & WhereClause

                    ' CheckDBConnection(True) gates the fill. On False an exception is thrown
                    ' instead, and it goes through the same DBException test as a driver error, so
                    ' that test decides whether it is retried.
                    If CheckDBConnection(True) = True Then

                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_WS_AUCTION_HISTORY1.Clear()
                        DA_tbl_WS_AUCTION_HISTORY.Fill(DS_tbl_WS_AUCTION_HISTORY1)
                        ' Only row 0 is checked for a null inventory id; any other rows keep their
                        ' DBNull values.
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                            If IsDBNull(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID) = True Then
                                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""
                                ' The replaced empty string is written back before this load's
                                ' loop finishes.
                                Save_tbl_WS_AUCTION_HISTORY()
                            End If
                        End If
                    Else
                        Dim newException As Exception
                        newException = New Exception("Database is in use; LocalStack :" & Me.Name & ": " & "LoadDS")
                        Throw newException
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception

                    ' Same lock test and five-retry prompt as the other methods.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then    'if greater than limit, ask user
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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


                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'loop until released by preexisting call
                            End While
                            DBLockedPause = True
                        End If

                    Else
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
                    ' The connection stays open when KeepDBConnectionOpen is True, and the Closed
                    ' check above lets the next attempt or call reuse it.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While

            ' Restore the shared retry flags after a normal exit from the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Logs the error again and shows it; the exception stops here.
            AppendSB(Me.Name.ToString & ": Load AuctionHistory (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       ex.Message & vbNewLine &
                       ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then


        Else


        End If
    End Sub

    ''' <summary>
    ''' Writes pending edits in DS_tbl_WS_TOWWEB1 back through DA_tbl_WS_TOWWEB, retrying on locks
    ''' in the same way as the loads.
    ''' </summary>
    Private Sub Save_tbl_WS_TOWWEB()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' EndCurrentEdit commits the value still being edited in a bound control into
                    ' the DataSet; without it GetChanges would miss that edit.
                    Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").EndCurrentEdit()

                    Dim ds As DS_tbl_WS_TOWWEB = New DS_tbl_WS_TOWWEB
                    ' GetChanges returns only added, modified and deleted rows, or Nothing when
                    ' there are none, and replaces the empty DataSet created on the line above.
                    ds = DS_tbl_WS_TOWWEB1.GetChanges()
                    ' When there are no changes nothing is written, and the attempt still counts
                    ' as a success.
                    If Not ds Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Update runs the adapter's insert, update and delete commands for the
                            ' changed rows only.
                            DA_tbl_WS_TOWWEB.Update(ds)

                            ' Merging the written copy back carries any values the adapter
                            ' refreshed during Update into the bound DataSet. AcceptChanges then
                            ' marks every row unchanged, so the next save does not resend them.
                            DS_tbl_WS_TOWWEB1.Merge(ds)
                            DS_tbl_WS_TOWWEB1.AcceptChanges()

                        Catch ex As Exception
                            ' Logged here as (1) and rethrown, so a non-lock error is logged again
                            ' as (2) and (3) by the handlers further out.
                            AppendSB(Me.Name.ToString & ": Save TowWeb (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            Throw ex
                        Finally
                            ' The connection is closed here and again by the outer Finally;
                            ' calling Close on a closed OleDbConnection is allowed.
                            OleDbConnection1.Close()
                        End Try

                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False


                Catch ex As Exception

                    ' Same lock test and five-retry prompt as the loads.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then    'if greater than limit, ask user
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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


                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'loop until released by preexisting call
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Save TowWeb (2)")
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

            ' Restore the shared retry flags after a normal exit from the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Last handler; it reports the error in a message box instead of passing it on.
            AppendSB(Me.Name.ToString & ": Save TowWeb (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       ex.Message & vbNewLine &
                       ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Stores the date picked in COMdtp16235 into the VERSION_4_162_35 column of the first
    ''' tbl_VERSIONS row, saves it, then copies the stored value into v4_162_35Date.
    ''' </summary>
    Private Sub Save_tbl_VERSIONS()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    ' Row 0 must exist; with an empty table the indexer throws, and the catch
                    ' below handles that exception like any other.
                    DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_4_162_35 = COMdtp16235.Value

                    ' Commits any in-progress bound edit so it is included in GetChanges along
                    ' with the date.
                    Me.BindingContext(DS_tbl_VERSIONS1, "tbl_VERSIONS").EndCurrentEdit()

                    Dim ds As DS_tbl_VERSIONS = New DS_tbl_VERSIONS
                    ' Nothing when no row changed; then nothing is written and no confirmation
                    ' appears.
                    ds = DS_tbl_VERSIONS1.GetChanges()
                    If Not ds Is Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DA_tbl_VERSIONS.Update(ds)

                            DS_tbl_VERSIONS1.Merge(ds)
                            DS_tbl_VERSIONS1.AcceptChanges()

                            ' The "Date Saved!" box appears only after a successful write, with
                            ' the pause flags raised around it.
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Date Saved!")
                            SplashPause = False
                            ProcessingPause = False

                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save TowWeb (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try

                    End If
                    ' Runs whether or not anything was written, so after a successful attempt
                    ' v4_162_35Date matches row 0.
                    v4_162_35Date = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_4_162_35
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False


                Catch ex As Exception

                    ' Same lock test and five-retry prompt as the other methods.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then    'if greater than limit, ask user
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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


                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                                'loop until released by preexisting call
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Save TowWeb (2)")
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

            ' Restore the shared retry flags after a normal exit from the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Logs the error again and shows it; the caller gets no exception.
            AppendSB(Me.Name.ToString & ": Save TowWeb (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       ex.Message & vbNewLine &
                       ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

#End Region 'DA, SS, SQL


End Class
