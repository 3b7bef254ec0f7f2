' Loads three charge and template tables into this form's datasets and saves the transport record
' and its charges back through OleDb data adapters on one shared connection. Every method runs the
' same loop: open the connection, fill or update, close it, and on an exception ask DBException
' whether the message means a lock. Locks are retried, while any other error is logged through
' AppendSB and LogGSB, rethrown, and then shown in a message box by the method's outer handler.
' The loop is driven by form fields shared by all these methods (DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause), so each method resets them on entry and again
' after its loop ends normally. A transport save that is not abandoned then goes on to the
' security log save.
Partial Public Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

#Region " Local Data Initialization "

    ''' <summary>
    ''' Fills DS_tbl_CHARGES_TRANSPORT2 from tbl_CHARGES_TRANSPORT. WhereClause is appended directly
    ''' after the table name, so a filter must start with a space, e.g. " WHERE ..." gives "... FROM
    ''' tbl_CHARGES_TRANSPORT WHERE ...".
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT(ByVal WhereClause As String)
        Try
            ' Initialize
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' DBLocked means "run the attempt again". It is cleared on success, on a non-lock
            ' error (which also rethrows) and when the user declines to wait; these are the only
            ' exits from the loop.
            While DBLocked
                Try
                    DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT" & WhereClause
                    ' Cleared before each fill so that a retry or a reload does not add to rows
                    ' already held from an earlier attempt.
                    DS_tbl_CHARGES_TRANSPORT2.Clear()

                    ' The Finally closes the connection after every attempt, so each pass of the
                    ' loop reopens it here.
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT2)

                    ' Logged only when at least one lock retry happened before this success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Check if Lock Exception
                    If DBException(ex.Message.ToString) Then
                        ' Retry if not too many times
                        If Not DBLockedRetry < 5 Then
                            ' Reached on the sixth consecutive lock failure: failures one to five
                            ' ran with DBLockedRetry 0 to 4, logging "Retry 1 of 5" to "Retry 5 of
                            ' 5" and leaving the count at 5. ProcessingPause stays True while the
                            ' Yes/No box is open.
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
                            ' Reset for either answer. After Yes, the next failures log "Retry 1
                            ' of 5" again, giving five more automatic tries before the next
                            ' prompt. After No, the loop ends anyway.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' False only after the user answers No, so a declined wait skips the retry
                        ' message and the pause, and the cleared DBLocked ends the loop once the
                        ' Finally has closed the connection.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause becomes False. This method only ever sets
                            ' it True, so the gap between tries depends entirely on whatever other
                            ' code clears it.
                            While DBLockedPause
                            End While
                            ' Re-armed so that the next lock failure waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' Not a lock: logged with tag (1), marked failed and rethrown. The Finally
                        ' closes the connection, then the outer handler logs again with tag (2)
                        ' and shows the error box.
                        AppendSB(Me.Name.ToString & ": Load Transport Charges (1)")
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
            ' Restores the shared flags for the next call after a normal exit, including after a
            ' declined wait. An exception that escapes the loop skips this, leaving DBLocked False
            ' until the next method's initialization.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport Charges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are raised only while the error box is open. The exception is not
            ' rethrown, so the caller learns of the failure only through DBLockedFail and
            ' DBLockedProceed as the inner handler left them.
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
    ''' Same load loop as Load_tbl_CHARGES_TRANSPORT, filling DS_tbl_TEMPLATE_TRANSPORTS1; its log
    ''' tags read "Load Transport Template".
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_TRANSPORTS(ByVal WhereClause As String)
        Try
            ' Initialize
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The text is set on OleDbSelectCommand3, not through the adapter's
                    ' SelectCommand property. WhereClause sits between the table name and the
                    ' ORDER BY, so " WHERE ..." gives "... FROM tbl_TEMPLATE_TRANSPORTS WHERE ...
                    ' ORDER BY TEMPLATE_NAME ASC"; the filter text must not carry its own ORDER
                    ' BY.
                    Me.OleDbSelectCommand3.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_TRANSPORTS() & " FROM tbl_TEMPLATE_TRANSPORTS" & WhereClause & " ORDER BY TEMPLATE_NAME ASC"
                    DS_tbl_TEMPLATE_TRANSPORTS1.Clear()

                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_TEMPLATE_TRANSPORTS.Fill(DS_tbl_TEMPLATE_TRANSPORTS1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Check if Lock Exception
                    If DBException(ex.Message.ToString) Then
                        ' Retry if not too many times
                        If Not DBLockedRetry < 5 Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits on DBLockedPause exactly as the charges loader does.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport Template (1)")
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
            ' Shared flags restored for the next caller, as in the other loaders.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport Template (2)")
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

    ''' <summary>
    ''' Same load loop again, filling DS_tbl_TEMPLATE_CHARGES_TRANSPORT1 from
    ''' tbl_TEMPLATE_CHARGES_TRANSPORT with no ORDER BY, so rows arrive in whatever order the
    ''' provider returns them.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_CHARGES_TRANSPORT(ByVal WhereClause As String)
        Try
            ' Initialize
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TEMPLATE_CHARGES_TRANSPORT() & " FROM tbl_TEMPLATE_CHARGES_TRANSPORT" & WhereClause
                    DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Clear()

                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                    Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT.Fill(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Check if Lock Exception
                    If DBException(ex.Message.ToString) Then
                        ' Retry if not too many times
                        If Not DBLockedRetry < 5 Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport Charges Template (1)")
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
            ' Shared flags restored for the next caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport Charges Template (2)")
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
#Region " Local Data Save "

    ''' <summary>
    ''' Writes pending changes in DS_tbl_TRANSPORTS1 to the database and then records an audit
    ''' entry. Unlike the loaders, it treats key-violation messages as a duplicate invoice number
    ''' rather than as a lock or a general error.
    ''' </summary>
    Private Sub Save_tbl_TRANSPORTS()
        ' Attempt Database Access
        Try
            ' Initialize Database Access
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' Accept Edits in Progress
                    Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").EndCurrentEdit()
                    ' GetChanges is taken again on every pass of the loop, so a retry sends
                    ' whatever DS_tbl_TRANSPORTS1 marks as pending at that moment.
                    Dim SaveData As New DS_tbl_TRANSPORTS
                    ' If there are Edits to save
                    SaveData = DS_tbl_TRANSPORTS1.GetChanges
                    ' GetChanges returns Nothing when nothing is pending. The save then counts as
                    ' a success without opening the connection, and the audit entry below is still
                    ' written.
                    If Not (SaveData Is Nothing) Then
                        ' While there is data to save, try to save dataset
                        Try
                            ' Open Database Connection
                            Me.OleDbConnection1.Open()
                            ' Save Dataset
                            DA_tbl_TRANSPORTS.Update(SaveData)
                            ' Accept Dataset Changes
                            DS_tbl_TRANSPORTS1.Merge(SaveData)
                            ' Update works on the copy, so Merge brings the updated rows back into
                            ' the bound dataset and AcceptChanges then marks every row there
                            ' unchanged. The next GetChanges therefore starts empty.
                            DS_tbl_TRANSPORTS1.AcceptChanges()
                        Catch ex As Exception
                            ' Report Errors
                            AppendSB(Me.Name.ToString & ": Save Transport (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrown to the loop handler, which decides between duplicate key,
                            ' lock and other error. A non-lock error is therefore logged under
                            ' tags (1), (2) and (3).
                            Throw ex
                        Finally
                            ' Close Database Connection
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    ' Report Success
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Check if Lock Exception
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        ' Checked before DBException, so a message containing "primary key" or
                        ' "unique" is never retried, even if DBException would also match it.
                        ' DBLockedFail stays False here, but the cleared DBLockedProceed still
                        ' skips the audit entry at the end. ShowNext is cleared and the binding's
                        ' current edit is cancelled.
                        ProcessingPause = True
                        MsgBox("This Invoice Number already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Invoice Number")
                        ProcessingPause = False
                        DBLockedProceed = False
                        DBLocked = False
                        ShowNext = False
                        Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").CancelCurrentEdit()
                    ElseIf DBException(ex.Message.ToString) Then
                        ' Retry if not too many times
                        If Not DBLockedRetry < 5 Then
                            ' Same lock handling as the loaders: five automatic retries, then a
                            ' Yes/No prompt that either resets the count or abandons the save.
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits for DBLockedPause to be cleared outside this method, as in the
                            ' loaders.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock, non-key error: the second of the three log entries it
                        ' produces.
                        AppendSB(Me.Name.ToString & ": Save Transport (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Close Database Connection
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Shared flags restored after a normal exit, whether the save succeeded, was abandoned
            ' or hit a duplicate key.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only through a rethrown non-lock error, so DBLockedProceed is already False
            ' and no audit entry follows.
            AppendSB(Me.Name.ToString & ": Save Transport (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' Runs only when the save was not abandoned by a declined wait, a duplicate key or an
        ' error.
        If DBLockedProceed Then
            ' Save Audit Log Entry
            If Not SubFormLoading Then
                ' An entry is queued only when neither SubFormLoading nor NoEvents is set.
                If Not NoEvents Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "STD TOW INVOICE", "CREATE NEW", "NOTHING", "tbl_TRANSPORTS", txtInvoiceNumber.Text)
                End If
            End If
            ' Save_tbl_SECLOG and the clearing of the global log table run whether or not an entry
            ' was queued just above.
            Save_tbl_SECLOG()
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Saves DS_tbl_CHARGES_TRANSPORT1 with the same loop, but with no duplicate-key branch and no
    ''' audit entry. The loop has no Finally of its own, so the connection is closed only by the
    ''' Finally around Update, which is also the only place here that opens it.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_TRANSPORT()
        ' Attempt Database Access
        Try
            ' Initialize Database Access
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Taken once: a retry resends the same copy, in which rows already written are no
            ' longer pending.
            Dim SaveData As DS_tbl_CHARGES_TRANSPORT = Nothing

            While DBLocked
                Try
                    ' Accept Edits in Progress
                    Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
                    ' If there are Edits to save
                    If SaveData Is Nothing Then SaveData = DS_tbl_CHARGES_TRANSPORT1.GetChanges
                    ' Nothing pending means success without touching the database; GetChanges is
                    ' then asked again only if another pass of the loop happens.
                    If Not (SaveData Is Nothing) Then
                        ' While there is data to save, try to save dataset
                        Try
                            ' Open Database Connection
                            Me.OleDbConnection1.Open()
                            ' Save Dataset
                            DA_tbl_CHARGES_TRANSPORT.Update(SaveData)
                            ' Accept Dataset Changes
                            DS_tbl_CHARGES_TRANSPORT1.Merge(SaveData)
                            ' Merge and AcceptChanges clear the pending state in the bound
                            ' dataset, as in Save_tbl_TRANSPORTS.
                            DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                        Catch ex As Exception
                            ' Report Errors
                            AppendSB(Me.Name.ToString & ": Save Transport Charges (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrown for the loop handler to classify. A lock retries with the
                            ' same SaveData, while any other error is logged under tags (1), (2)
                            ' and (3).
                            Throw ex
                        Finally
                            ' Close Database Connection
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    ' Report Success
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Check if Lock Exception
                    If DBException(ex.Message.ToString) Then
                        ' Retry if not too many times
                        If Not DBLockedRetry < 5 Then
                            ' Sixth consecutive lock failure: the user chooses between five more
                            ' tries and abandoning the save.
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits for DBLockedPause to be cleared outside this method.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: flags marked failed and rethrown to the outer handler,
                        ' which shows the error box.
                        AppendSB(Me.Name.ToString & ": Save Transport Charges (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' Shared flags restored for the next caller after a normal exit.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Transport Charges (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Pause flags held only while the error box is open. The exception stops here, and the
            ' caller sees the failure only through the flags.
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

End Class
