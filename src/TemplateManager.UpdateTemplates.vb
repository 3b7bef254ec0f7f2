Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

#Region "Close this Parent Window"
    ''' <summary>
    ''' Commits the form's pending edits to tbl_TEMPLATE_CHARGES_IMPOUND through the data adapter,
    ''' retrying while the database reports a lock. The shared flags DBLocked, DBLockedProceed,
    ''' DBLockedFail, DBLockedRetry and DBLockedPause drive the loop, so their end values matter to
    ''' whatever reads them next.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_CHARGES_IMPOUND()

        'Function Purpose:      Updates tbl_TEMPLATE_CHARGES_IMPOUND Table

        Try
            ' Each call starts from a fresh state: no retries counted, proceeding allowed, and
            ' DBLocked True so the loop below runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' The loop repeats only after a lock error; success, a declined wait or any other
            ' error sets DBLocked to False.
            Do While DBLocked
                Try
                    ' Pushes the value being edited in a bound control into the dataset; without
                    ' it the current row's edit would be missing from GetChanges.
                    Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_IMPOUND1, "tbl_TEMPLATE_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim ds As New DS_tbl_TEMPLATE_CHARGES_IMPOUND
                    ds = DS_tbl_TEMPLATE_CHARGES_IMPOUND1.GetChanges
                    ' GetChanges returns Nothing when no row was added, changed or deleted, so
                    ' nothing is sent and the loop still ends as a success.
                    If ds Is Nothing Then
                    Else
                        Try
                            ' The connection is opened only for the write and closed in the
                            ' Finally right after it.
                            OleDbConnection1.Open()
                            DA_tbl_TEMPLATE_CHARGES_IMPOUND.Update(ds)
                            ' Merge and AcceptChanges mark the saved rows as unchanged so a later
                            ' save does not send them again.
                            Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Merge(ds)
                            Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1.AcceptChanges()
                        Catch ex As Exception
                            ' Every failure of the write, lock or not, is logged here as (1) and
                            ' passed on to the retry handler below.
                            AppendSB(Me.Name.ToString & ": " & "Save Impound Charges Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' A success after one or more lock retries is noted in the log.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Messages DBException accepts are treated as a lock and retried; anything
                    ' else is logged, stops the loop and is rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' Trace: failures 1 to 5 log "Retry 1 of 5" to "Retry 5 of 5" and raise
                        ' DBLockedRetry to 5; the sixth failure asks the user. Yes sets the count
                        ' back to 0 and logs "Retry 1 of 5" again; No clears DBLockedProceed, so
                        ' no retry is logged and the loop ends.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the question box is open.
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False, then raises it again so the next
                            ' retry waits as well.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": " & "Save Impound Charges Template (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Marks the save as failed before rethrowing, so DBLockedFail is True when
                        ' the outer handler runs.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs on every pass, so the connection is closed before a retry opens it
                    ' again; closing an already closed OleDbConnection does nothing.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Puts the shared lock flags back to their starting values; this runs only when the
            ' loop ends without an exception escaping.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Errors that leave the loop, such as the rethrown non-lock error, are logged as (3)
            ' and shown to the user; the method then returns normally.
            AppendSB(Me.Name.ToString & ": " & "Save Impound Charges Template (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are up only while the error box is open.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same retry-and-save sequence as the impound charges save, applied to
    ''' tbl_TEMPLATE_CHARGES_TRANSPORT with its own dataset, adapter and log labels.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_CHARGES_TRANSPORT()

        'Function Purpose:      Updates tbl_TEMPLATE_CHARGES_TRANSPORT Table

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Commits the bound control's pending edit so it is included in GetChanges.
                    Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, "tbl_TEMPLATE_CHARGES_TRANSPORT").EndCurrentEdit()
                    Dim ds As New DS_tbl_TEMPLATE_CHARGES_TRANSPORT
                    ds = DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.GetChanges
                    If ds Is Nothing Then
                    Else
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_TEMPLATE_CHARGES_TRANSPORT.Update(ds)
                            Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Merge(ds)
                            ' AcceptChanges after the merge keeps saved rows from being sent again
                            ' on the next save.
                            Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": " & "Save Transport Charges Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same lock counting as the impound save: five logged retries, then the
                        ' user is asked on the sixth lock in a row.
                        If DBLockedRetry >= 5 Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False and raises it again for the next
                            ' retry.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": " & "Save Transport Charges Template (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error ends the loop and is rethrown to the handler below,
                        ' which logs it as (3).
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Flag reset runs only after a normal end of the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Save Transport Charges Template (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
#End Region
#Region "Update"
#Region "              tbl_TEMPLATE_IMPOUNDS"
    ''' <summary>
    ''' Runs one UPDATE on tbl_TEMPLATE_IMPOUNDS built from the arguments and returns the row count
    ''' from ExecuteNonQuery, retrying on lock errors like the save methods. Unlike them it does not
    ''' rethrow: a non-lock error or a declined wait shows "Unable to Save Information" and the
    ''' result is 0.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_IMPOUNDS(AffectedField As String, NewValue As String, WhereClause As String, MyIsDate As Boolean) As Integer
        ' Stays 0 unless ExecuteNonQuery returns, and that path returns at once, so the final
        ' Return always gives 0.
        Dim RowsAffected As New Integer
        'Function Purpose:      Updates tbl_TEMPLATE_IMPOUNDS Table
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Opened only when closed; the Finally closes it after every attempt, so each
                    ' retry opens it again.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Only the date form differs by database type: Access (MDE) and unknown types
                    ' wrap the date in #, SQL in single quotes. CDate parses NewValue, and the
                    ' concatenation turns it back into text in the current culture's format.
                    Select Case SQL_DatabaseType
                        Case = "MDE"
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS " & "SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                ' NewValue is inserted as-is, so text values must already carry
                                ' their quotes, and no space is added before WhereClause, so it
                                ' must begin with one. Example: field RATE, value 25, clause "
                                ' WHERE ID = 3" gives "UPDATE tbl_TEMPLATE_IMPOUNDS SET RATE = 25
                                ' WHERE ID = 3".
                                DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS " & "SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case = "SQL"
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS " & "SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause ' SQL Format
                            Else
                                DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS " & "SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS " & "SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause ' Other SQL formats ...
                            Else
                                DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS " & "SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select
                    RowsAffected = DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                    ' Returning inside the Try still runs the Finally that closes the connection,
                    ' but skips the flag reset after the loop.
                    Return RowsAffected
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five logged lock retries the sixth lock asks the user whether to
                        ' keep waiting; No ends the loop with DBLockedProceed False.
                        If DBLockedRetry >= 5 Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False, then raises it again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged as (1) and ends the loop without rethrowing,
                        ' so the failure message below is shown instead of the error box.
                        AppendSB(Me.Name.ToString & ": " & "Update Impound Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Reached only when the loop ends without a return, that is after a failure; the
            ' shared flags go back to their starting values.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Errors escaping the loop are logged as (2) and shown; the failure box below follows
            ' only if DBLockedProceed had already been cleared.
            AppendSB(Me.Name.ToString & ": " & "Update Impound Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False after a declined wait or a non-lock error, and only then is the
        ' failure box shown.
        If DBLockedProceed Then
        Else
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        Return RowsAffected
    End Function
#End Region
#Region "              tbl_TEMPLATE_TRANSPORTS"
    ''' <summary>
    ''' Same UPDATE-with-retry routine as the impound template update, on tbl_TEMPLATE_TRANSPORTS
    ''' with its own adapter and log labels; the result is the affected row count, or 0 on failure.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_TRANSPORTS(AffectedField As String, NewValue As String, WhereClause As String, MyIsDate As Boolean) As Integer
        Dim RowsAffected As New Integer
        'Function Purpose:      Updates tbl_TEMPLATE_TRANSPORTS Table
        Try
            ' Fresh flag state for each call, with DBLocked True so the loop runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Opened again on each attempt because the Finally closes it.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' As for impounds, only date values change with the database type: # for MDE
                    ' and unknown types, single quotes for SQL.
                    Select Case SQL_DatabaseType
                        Case = "MDE"
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS " & "SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS " & "SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case = "SQL"
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS " & "SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause ' SQL Format
                            Else
                                DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS " & "SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate Then
                                DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS " & "SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause ' Other SQL formats ...
                            Else
                                ' The non-date text relies on WhereClause starting with a space
                                ' and on NewValue being a complete SQL literal.
                                DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS " & "SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select
                    RowsAffected = DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.ExecuteNonQuery()
                    ' Success returns here; the Finally still closes the connection.
                    Return RowsAffected
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The sixth lock in a row prompts the user; each Yes allows five more
                        ' retries.
                        If DBLockedRetry >= 5 Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False, then raises it again for the
                            ' next retry.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged as (1), not rethrown, and lead to the failure
                        ' box below.
                        AppendSB(Me.Name.ToString & ": " & "Update Transport Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' The flag reset runs only when the loop ends without returning.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & "Update Transport Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The failure box appears only after a declined wait or a non-lock error.
        If DBLockedProceed Then
        Else
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        ' Only reached after a failure or an escaped error, so the value returned here is 0.
        Return RowsAffected
    End Function
#End Region
#End Region
End Class
