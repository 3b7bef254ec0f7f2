' Edits the current company's password rule values and records each change to them as a row in a
' shared security log queue. On load it fills the company info dataset for CompanyName1 and closes
' itself unless exactly one row comes back. Each of the three text boxes saves its text on Enter
' and, on Leave, queues a log row through GlobalAdd_tbl_SECLOG only when the text has changed.
' Apply writes the company info changes first, then writes the queued log rows, then closes, while
' Cancel empties the queue. Every database method repeats one retry loop that shares the DBLocked,
' DBLockedProceed, DBLockedFail, DBLockedPause and DBLockedRetry flags with the rest of the
' program.
Public Partial Class SecurityPasswordRules

#Region "  Form Loading Events, Buttons, etc...  "

    Private Sub SecurityPasswordRules_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' While SubFormLoading is True the Enter and Leave handlers below return at once, so
        ' filling the dataset and its controls does not capture old values or queue log rows.
        SubFormLoading = True

        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        'Load company information
        If (Load_tbl_COMPANY_INFO(" WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "'")) = 1 Then

        Else
            ' The loader returns the table's row count, so both zero rows and duplicate rows for
            ' the same company name land here; two matching rows give a count of 2, which is not
            ' 1.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Failed to Load Company Information")
            LogGSB()
            ' Both pause flags are raised just before the modal message box and lowered after it,
            ' as around every message box in this form.
            ProcessingPause = True
            SplashPause = True
            MsgBox("There was an error loading your Company Information, please try again or contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Load Company Info Error")
            SplashPause = False
            ProcessingPause = False
            Me.Close()
        End If

        ' Close does not end this method, so the flag is reset here even on the error path.
        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Although named for a login button, this handles btnApply. Company info is saved before the
    ''' log rows, and neither save reports a result here, so the form closes after a failed save
    ''' too; the failure has already been logged and shown by the save method.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Save_tbl_COMPANY_INFO()

        Save_GDS_tbl_SECLOG()

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Emptying the shared queue keeps log rows for edits that were never saved from staying
        ' behind for a later save.
        Clear_GDS_tbl_SECLOG()
        Me.Close()

    End Sub

#End Region

#Region "  Database Calls (Load and Save) "

#Region "    Security Loads/Saves   "

    ''' <summary>
    ''' Fills DS_tbl_SECURITY1 with the rows matching the logged-on alias and returns how many there
    ''' are, or 0 when the user gives up waiting on a lock or a non-lock error stops the loop.
    ''' </summary>
    Private Function Load_tbl_SECURITY() As Integer
        Try
            ' The loop runs while DBLocked is True; DBLockedProceed and DBLockedFail record
            ' whether the attempt was abandoned, and the retry counter counts consecutive lock
            ' failures.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try

                        ' The single ? placeholder is filled by the positional parameter added
                        ' below, so the alias value is never pasted into the SQL text.
                        Me.DA_tbl_SECURITY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY WHERE (SECURITY_ALIAS = ?)"
                        ' The same adapter command is reused on every call, so old parameters must
                        ' be removed or they would pile up in front of the placeholder.
                        Me.DA_tbl_SECURITY.SelectCommand.Parameters.Clear()
                        ' LogonAlias goes through SecurityEncryptText three nested times, so the
                        ' column is compared against that triple-encoded form and not against the
                        ' plain alias.
                        Me.DA_tbl_SECURITY.SelectCommand.Parameters.AddWithValue("SECURITY_ALIAS", SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(LogonAlias))))

                        ' When CheckDBConnection fails, the code raises an exception carrying
                        ' "Database is in use" so it takes the same catch path as a real database
                        ' error; DBException decides whether that counts as a lock.
                        If CheckDBConnection(True) Then
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                            ' Clearing first stops rows from an earlier call from staying next to
                            ' the newly filled ones.
                            DS_tbl_SECURITY1.Clear()
                            Me.DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)
                        Else
                            Dim ex As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw ex
                        End If

                        If IsNumeric(DBLockedRetry) Then
                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If
                        End If
                        ' Success ends the retry loop.
                        DBLocked = False

                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            ' The counter rises by one after each lock failure, so failures one to
                            ' five retry silently, and on the sixth the count is 5 and the user is
                            ' asked. Yes resets it to 0, which starts another run of five; No
                            ' clears the flags and the loop ends.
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' This spins until DBLockedPause is set to False outside this
                                ' method; the next line sets it to True again so the next retry
                                ' also waits.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_tbl_SECURITY (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' A non-lock error clears the loop flags and is thrown on to the outer
                            ' Catch, which shows it to the user.
                            Throw ex
                        End If
                    End Try
                Finally
                    ' The connection is closed after every attempt, lock retries included, unless
                    ' the program keeps connections open.
                    If KeepDBConnectionOpen = False Then Me.OleDbConnection1.Close()
                End Try
            End While
            ' These set the shared flags back to their resting state for the next database call.
            ' They are skipped when an exception reaches the outer Catch; every method sets
            ' DBLocked, DBLockedProceed, DBLockedFail and the counter again on entry, but not
            ' DBLockedPause.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_SECURITY (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is False both when the user stops waiting and after a non-lock error, so
        ' both cases return 0.
        If DBLockedProceed Then
            Return BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Writes pending edits of DS_tbl_SECURITY1 to the database through the same lock retry loop.
    ''' It returns True when the write succeeds or when nothing changed, and False when the user
    ''' gives up or an error stops it.
    ''' </summary>
    Private Function Save_tbl_SECURITY() As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    Try
                        ' Ending the current edit pushes a value still held by a bound control
                        ' into its row; without this, GetChanges would miss the last edit.
                        Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
                        Dim checkDSSecurity As New DS_tbl_SECURITY
                        ' GetChanges returns Nothing when no row is added, changed or deleted, and
                        ' then no connection is opened.
                        checkDSSecurity = DS_tbl_SECURITY1.GetChanges
                        If Not (checkDSSecurity Is Nothing) Then
                            Try
                                If CheckDBConnection(True) Then
                                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                    Me.DA_tbl_SECURITY.Update(checkDSSecurity)
                                    ' Merging the written copy back brings any values the adapter
                                    ' changed on it into the bound dataset, and AcceptChanges
                                    ' marks every row unchanged so the next GetChanges returns
                                    ' only later edits.
                                    Me.DS_tbl_SECURITY1.Merge(checkDSSecurity)
                                    Me.DS_tbl_SECURITY1.AcceptChanges()
                                Else
                                    Dim ex As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                ' The inner Finally closes the connection before this rethrow
                                ' reaches the lock check in the outer Catch.
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then Me.OleDbConnection1.Close()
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_tbl_SECURITY (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    End Try
                Finally

                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECURITY (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Both branches give the same value: True after success or no changes, False after giving
        ' up or an error.
        If DBLockedProceed Then
            Return DBLockedProceed
        Else
            Return False
        End If
    End Function

#End Region

#Region "    Security Company Info Loads/Saves   "

    ''' <summary>
    ''' The where clause is appended right after the table name, so the caller must supply the
    ''' leading space and WHERE keyword; an empty string loads every row. The row count is returned
    ''' even after the user stops waiting, so it shows whatever the cleared table holds at that
    ''' point.
    ''' </summary>
    Private Function Load_tbl_COMPANY_INFO(ByVal parSQLWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try

                    ' This query has no parameters; the caller puts the company name in the string
                    ' after passing it through SQLStringPrepSQL.
                    DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & parSQLWhereClause

                    If CheckDBConnection(True) Then
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                        DS_tbl_COMPANY_INFO1.Clear()
                        Me.DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                    Else
                        Dim ex As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Unlike the security methods, this always closes the connection, whatever
                    ' KeepDBConnectionOpen says.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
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
        ' Load expects exactly 1 here for a single company row.
        Return BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count
    End Function

    ''' <summary>
    ''' Saves pending company info edits with the same retry loop as Save_tbl_SECURITY but returns
    ''' nothing, so the Apply handler cannot tell success from failure.
    ''' </summary>
    Private Sub Save_tbl_COMPANY_INFO()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Ends the edit in progress so a value typed into a bound box is in the row
                    ' before changes are gathered.
                    Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").EndCurrentEdit()
                    Dim checkDSCompanyInfo As New DS_tbl_COMPANY_INFO
                    checkDSCompanyInfo = DS_tbl_COMPANY_INFO1.GetChanges
                    If Not (checkDSCompanyInfo Is Nothing) Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                Me.DA_tbl_COMPANY_INFO.Update(checkDSCompanyInfo)
                                Me.DS_tbl_COMPANY_INFO1.Merge(checkDSCompanyInfo)
                                ' Marking rows unchanged after the merge keeps a second Apply from
                                ' writing the same edits again.
                                Me.DS_tbl_COMPANY_INFO1.AcceptChanges()
                            Else
                                Dim ex As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' The connection is closed here and again in the outer Finally;
                            ' calling Close on an OleDbConnection that is already closed does
                            ' nothing.
                            Me.OleDbConnection1.Close()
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_COMPANY_INFO")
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
            AppendSB(Me.Name.ToString & ": Save_tbl_COMPANY_INFO")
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

#Region "    Log Table Saves    "

    ''' <summary>
    ''' Copies the rows queued in the program-wide GDS_tbl_SECLOG into this form's log dataset and
    ''' writes them, then empties the shared queue only if the write went through.
    ''' </summary>
    Private Sub Save_GDS_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' An empty queue skips the database entirely, and the loop still ends because
                    ' DBLocked is set False below.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then

                        ' Merge keeps each source row's state, so queued rows stay Added and
                        ' GetChanges below picks them up as inserts.
                        Me.DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)

                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim checkDSModel As New DS_tbl_SECLOG
                        checkDSModel = DS_tbl_SECLOG1.GetChanges
                        If Not (checkDSModel Is Nothing) Then
                            Try
                                If CheckDBConnection(True) Then
                                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                    Me.DA_tbl_SECLOG.Update(checkDSModel)
                                    Me.DS_tbl_SECLOG1.Merge(checkDSModel)
                                    ' After the update, accepting changes leaves the merged rows
                                    ' unchanged, so they are not inserted again on a later call.
                                    Me.DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim ex As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then Me.OleDbConnection1.Close()
                            End Try
                        End If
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally

                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The queue is kept when the user gave up or an error occurred, so those rows stay queued
        ' until a later save or Cancel.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Empties the shared log queue without touching the database.
    ''' </summary>
    Private Sub Clear_GDS_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

#End Region

#End Region

#Region "  Logging "

    ''' <summary>
    ''' Saves the text as it is when the box gets focus; the Leave path compares against it to
    ''' decide whether a change happened.
    ''' </summary>
    Private Sub txtPasswordExpiration_Enter(sender As Object, e As EventArgs) Handles txtPasswordExpiration.Enter

        If SubFormLoading Then
            Exit Sub
        End If

        If NoEvents Then
            Exit Sub
        End If

        SecurityOldValue1 = txtPasswordExpiration.Text

    End Sub

    Private Sub txtPasswordExpiration_Leave(sender As Object, e As EventArgs) Handles txtPasswordExpiration.Leave

        ' The forwarded routine never reads its key arguments, so passing Nothing is enough.
        txtPasswordExpiration_KeyUp(sender, Nothing)

    End Sub

    ''' <summary>
    ''' Called from the Leave handler, so like the other two boxes it queues at most one row per
    ''' visit, and only when the text differs from its value at Enter.
    ''' </summary>
    Private Sub txtPasswordExpiration_KeyUp(sender As Object, e As KeyEventArgs)

        If SubFormLoading Then
            Exit Sub
        End If

        If NoEvents Then
            Exit Sub
        End If

        ' SecurityNewValue is shared by all three boxes and is overwritten on every Leave.
        SecurityNewValue = txtPasswordExpiration.Text

        If SecurityOldValue1 = SecurityNewValue Then
            Exit Sub
        End If

        ' Example: Enter sees "90", the user types "60", and Leave queues a row with new value
        ' "60" and old value "90". Entering again captures "60", so leaving without an edit queues
        ' nothing. The timestamp is Now.ToString, so its format follows the current culture.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PWD_RESET", SecurityNewValue, SecurityOldValue1, "tbl_COMPANY_INFO", CompanyName1)

    End Sub

    ''' <summary>
    ''' Saves the reuse-time text on entry as the old value for the Leave comparison.
    ''' </summary>
    Private Sub txtPasswordReuseTime_Enter(sender As Object, e As EventArgs) Handles txtPasswordReuseTime.Enter

        If SubFormLoading Then
            Exit Sub
        End If

        If NoEvents Then
            Exit Sub
        End If

        SecurityOldValue2 = txtPasswordReuseTime.Text

    End Sub

    ''' <summary>
    ''' Compares the reuse-time box with the value saved on Enter; unlike the expiration box, the
    ''' check is inline here.
    ''' </summary>
    Private Sub txtPasswordReuseTime_Leave(sender As Object, e As EventArgs) Handles txtPasswordReuseTime.Leave

        If SubFormLoading Then
            Exit Sub
        End If

        If NoEvents Then
            Exit Sub
        End If

        SecurityNewValue = txtPasswordReuseTime.Text

        If SecurityOldValue2 = SecurityNewValue Then
            Exit Sub
        End If

        ' Queues one log row under SECURITY_PWD_LIMIT_TIME, with the new text before the old one,
        ' just as the expiration box does.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PWD_LIMIT_TIME", SecurityNewValue, SecurityOldValue2, "tbl_COMPANY_INFO", CompanyName1)

    End Sub

    ''' <summary>
    ''' Saves the quantity text on entry for the Leave comparison.
    ''' </summary>
    Private Sub txtPasswordQTY_Enter(sender As Object, e As EventArgs) Handles txtPasswordQTY.Enter

        If SubFormLoading Then
            Exit Sub
        End If

        If NoEvents Then
            Exit Sub
        End If

        SecurityOldValue3 = txtPasswordQTY.Text

    End Sub

    ''' <summary>
    ''' Same Enter-to-Leave check as the other two boxes, for the quantity value.
    ''' </summary>
    Private Sub txtPasswordQTY_Leave(sender As Object, e As EventArgs) Handles txtPasswordQTY.Leave

        If SubFormLoading Then
            Exit Sub
        End If

        If NoEvents Then
            Exit Sub
        End If

        SecurityNewValue = txtPasswordQTY.Text

        If SecurityOldValue3 = SecurityNewValue Then
            Exit Sub
        End If

        ' Queues the change under SECURITY_PWD_LIMIT_QTY; it is written only when Apply runs
        ' Save_GDS_tbl_SECLOG.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PWD_LIMIT_QTY", SecurityNewValue, SecurityOldValue3, "tbl_COMPANY_INFO", CompanyName1)

    End Sub

#End Region

End Class
