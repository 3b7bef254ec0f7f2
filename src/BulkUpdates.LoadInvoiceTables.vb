' Loads rows from six tables into typed datasets on this form: impounds, transports, dispatch,
' impound charges, transport charges and impound templates. Every loader follows the same pattern
' on the shared OleDbConnection1: build a SELECT from a field list plus a caller-supplied where
' clause, clear the dataset, then Fill it. When DBException classes a failure as a lock, the
' loader retries, and after five lock failures it asks the user whether to keep waiting. State is
' kept in form-level flags (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause)
' that all six loaders share. Errors are shown in a message box and are not passed on to the
' caller, so DBLockedFail is where a failed load is recorded.
Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

#Region "Table Adapters"

    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS1 from tbl_IMPOUNDS. WhereClause is appended directly after the table
    ''' name with no separator, so it must be empty or begin with a space. For example, " WHERE ID =
    ''' 5" gives "SELECT &lt;fields&gt; FROM tbl_IMPOUNDS WHERE ID = 5". When the method returns,
    ''' DBLockedFail is True only if the user gave up waiting or a non-lock error occurred.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(ByVal WhereClause As String)
        Try
            ' These flags are shared by every loader, so they are reset here. A DBLockedProceed
            ' left False by an earlier abandoned load would otherwise stop retries at once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The text is rebuilt on every pass, so each retry runs the same query. The
                    ' text goes on OleDbSelectCommand1, while the Fill below runs through
                    ' DA_tbl_IMPOUNDS.
                    Me.OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & WhereClause
                    ' Fill adds rows to whatever the dataset already holds. Clearing first keeps
                    ' rows from an earlier call, or from a failed attempt, out of the result.
                    Me.DS_tbl_IMPOUNDS1.Clear()
                    ' The Finally block closes the connection after every attempt, so each pass
                    ' normally has to open it again here.
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_IMPOUNDS.Fill(Me.DS_tbl_IMPOUNDS1)
                    ' This message is written only when at least one lock retry came before the
                    ' success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked after a successful Fill is the only way the loop ends in
                    ' success.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock. True takes the retry path; False logs the error and rethrows it.
                    If DBException(ex.Message.ToString) Then
                        ' Trace of the retry count: lock failures 1 to 5 log "Retry 1 of 5"
                        ' through "Retry 5 of 5" and raise DBLockedRetry to 5. The sixth failure
                        ' reaches this prompt. Either answer resets the count to 0, so answering
                        ' Yes allows another five retries before the next prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal prompt is open.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' Answering No clears DBLocked, so the loop exits with
                                ' DBLockedFail True and no further Fill is tried.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' This block is skipped after a No, so the abandoned attempt is neither
                        ' counted nor waited on.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' The empty loop spins until DBLockedPause becomes False. Nothing in
                            ' this method clears it, so the wait ends only when other code changes
                            ' the field. The flag is then set back to True so the next retry waits
                            ' again.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged with the form name and a table label, the
                        ' flags are set to failed, and the error is rethrown. The rethrow goes to
                        ' the outer Catch, not to the caller.
                        AppendSB(Me.Name.ToString & ": Load Impound")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' This runs after every attempt: success, lock retry and rethrow alike. The
                    ' connection is therefore closed between retries and whenever the method
                    ' leaves the loop.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Restores DBLocked, DBLockedPause and DBLockedRetry to the values the next loader
            ' expects. These lines are skipped when an exception reaches the outer Catch, so in
            ' that case DBLocked stays False.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Handles the rethrown non-lock error and anything else raised outside the inner Try.
            ' It logs the error, shows it with SplashPause and ProcessingPause raised around the
            ' modal box, then returns normally.
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as Load_tbl_IMPOUNDS, but for tbl_TRANSPORTS into DS_tbl_TRANSPORTS1,
    ''' using OleDbSelectCommand2 and DA_tbl_TRANSPORTS. Because the flags are shared, their state
    ''' after this call describes only this load.
    ''' </summary>
    Private Sub Load_tbl_TRANSPORTS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' WhereClause must again be empty or start with a space, since it directly
                    ' follows "tbl_TRANSPORTS".
                    Me.OleDbSelectCommand2.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & WhereClause
                    Me.DS_tbl_TRANSPORTS1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_TRANSPORTS.Fill(Me.DS_tbl_TRANSPORTS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The user is prompted on the sixth lock failure in a row. Either answer
                        ' resets the counter to 0.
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' The wait lasts until DBLockedPause is cleared elsewhere, and the
                            ' flag is re-armed afterward.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow reaches the outer Catch below, which reports the error and
                        ' swallows it.
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags for the next loader; this only runs after a normal loop
            ' exit.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads tbl_DISPATCH into DS_tbl_DISPATCH1 using the same retry and prompt flow. The query
    ''' text is set on DA_tbl_DISPATCH.SelectCommand itself, so the command text and the Fill come
    ''' from the same adapter.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' WhereClause follows "tbl_DISPATCH" directly, so a non-empty clause needs its
                    ' own leading space.
                    Me.DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & WhereClause
                    Me.DS_tbl_DISPATCH1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_DISPATCH.Fill(Me.DS_tbl_DISPATCH1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five logged retries the sixth lock failure asks the user; No ends
                        ' the load with DBLockedFail True.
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' This spin only ends once DBLockedPause is set to False outside this
                            ' method.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Dispatch")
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
            ' These values are put back only when the loop ended normally, either by success or by
            ' the user answering No.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Dispatch (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads tbl_CHARGES_IMPOUND into DS_tbl_CHARGES_IMPOUND1, with the query set on
    ''' DA_tbl_CHARGES_IMPOUND.SelectCommand. Retries, the prompt, logging and the shared flags
    ''' behave as in the other loaders.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Me.DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND" & WhereClause
                    ' Clearing here means a load abandoned after a prompt does not leave charge
                    ' rows from an earlier call in the dataset.
                    Me.DS_tbl_CHARGES_IMPOUND1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_CHARGES_IMPOUND.Fill(Me.DS_tbl_CHARGES_IMPOUND1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' The counter resets to 0 after either answer, so each Yes allows five
                        ' more retries.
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits for DBLockedPause to be cleared elsewhere, then re-arms it for
                            ' the next retry.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound Charges")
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
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' The label here matches the inner handler's, so both paths write the same first log
            ' line.
            AppendSB(Me.Name.ToString & ": Load Impound Charges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads tbl_CHARGES_TRANSPORT into DS_tbl_CHARGES_TRANSPORT1 through
    ''' DA_tbl_CHARGES_TRANSPORT.SelectCommand, with the same lock handling as the loaders above.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' The field list comes from FieldList_tbl_CHARGES_TRANSPORT, and WhereClause
                    ' needs a leading space when it is not empty.
                    Me.DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT" & WhereClause
                    Me.DS_tbl_CHARGES_TRANSPORT1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_CHARGES_TRANSPORT.Fill(Me.DS_tbl_CHARGES_TRANSPORT1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' A sixth lock failure in a row opens the wait prompt.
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport Charges")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, including the ones that lead
                    ' to a retry.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags; this is skipped when an error went to the outer Catch.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport Charges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Loads tbl_TEMPLATE_IMPOUNDS into DS_tbl_TEMPLATE_IMPOUNDS1. As with impounds, the text is
    ''' set on a separate command object, OleDbSelectCommand4, while Fill runs through
    ''' DA_tbl_TEMPLATE_IMPOUNDS.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_IMPOUNDS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' WhereClause is concatenated straight after "tbl_TEMPLATE_IMPOUNDS", so it
                    ' must start with a space when not empty.
                    Me.OleDbSelectCommand4.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_IMPOUNDS() & " FROM tbl_TEMPLATE_IMPOUNDS" & WhereClause
                    Me.DS_tbl_TEMPLATE_IMPOUNDS1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_TEMPLATE_IMPOUNDS.Fill(Me.DS_tbl_TEMPLATE_IMPOUNDS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Five logged retries come before the user is asked whether to keep
                        ' waiting.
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
                            DBLockedRetry = DBLockedRetry + 1
                            ' The loop leaves only after DBLockedPause turns False outside this
                            ' method.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound Template")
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
            ' Puts back the values the next loader starts from; this runs only on a normal loop
            ' exit.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Reports the error in a message box and returns normally, so the caller must read
            ' DBLockedFail to learn that the load failed.
            AppendSB(Me.Name.ToString & ": Load Impound Template(2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

#End Region

End Class
