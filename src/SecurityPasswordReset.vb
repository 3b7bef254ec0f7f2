Imports System.Data.OleDb

Public Partial Class SecurityPasswordReset

    ''' <summary>
    ''' Prepares the form before it is shown. It points the shared connection at the configured
    ''' database, then loads the security row for LogonAlias and the company row whose settings
    ''' drive the checks in btnApply_Click. SubFormLoading is raised at the start and lowered at the
    ''' end of this handler.
    ''' </summary>
    Private Sub SecurityPasswordReset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Index As Integer
        Dim ReturnValue As Byte

        SubFormLoading = True
        
        ' Must run before any load below, because every Load_ and Save_ method in this class opens
        ' OleDbConnection1 with this string.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        ' Load_tbl_SECURITY returns the number of rows bound for LogonAlias, or 0 when the load
        ' ended without success. Zero rows means there is no account to change. LogonAlias is then
        ' set to "FAIL", the same value btnCancel_Click sets.
        Index = Load_tbl_SECURITY()
        If Index <= 0 Then
            LogonAlias = "FAIL"
            ' Close does not leave this handler, so the company lookup below still runs after this
            ' line.
            Me.Close()
        Else
            ' Shows the caps lock warning before any key is typed, since the KeyUp handlers only
            ' react after a key is released.
            If Control.IsKeyLocked(Keys.CapsLock) Then
                lblCapsLock.Visible = True
            Else
                lblCapsLock.Visible = False
            End If
        End If

        ' The company row holds the password policy: minimum length, complexity flag, history
        ' quantity and day limits, and the reset interval. Exactly one row must match. Zero rows
        ' and duplicate company names both take the error path, because btnApply_Click always
        ' reads row 0.
        Index = Load_tbl_COMPANY_INFO(" WHERE COMPANY_NAME = '" & SQLStringPrepSQL(TowAdminCo.CompanyName1) & "'")
        If Index = 1 Then

        Else
            ' Message lines gather in a shared buffer through AppendSB and are written out
            ' together by LogGSB.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Failed to Load Company Information")
            LogGSB()
            'Notify User
            ProcessingPause = True
            ' ProcessingPause and SplashPause are shared flags. They are raised around the message
            ' box and lowered after it, so each True here is paired with the False that follows.
            SplashPause = True
            ReturnValue = MsgBox("There was an error loading your Company Information, please try again or contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Load Company Info Error")
            SplashPause = False
            ProcessingPause = False
            Me.Close()
        End If

        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Validates the requested change in a fixed order and saves it only when every check passes.
    ''' Proceed carries the result from one check to the next. The first failing check shows its own
    ''' message and sets Proceed to False, and every later block is then skipped. On success the
    ''' form closes; after any refusal or failed save it stays open so the user can correct the
    ''' entry.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Try

            Dim Proceed As Boolean
            Dim OldPassword As String
            Dim ReturnValue As Byte
            Dim Index As Integer
            Dim Count As Integer
            Dim i As Integer
            Dim History_Password As String
            Dim History_Date As Date
            Dim History_Qty_Limit As Integer
            Dim History_Days_Limit As Integer

            'Values Equal
            Proceed = False
            ' Checked first because it needs no database data. A mismatch here stops every
            ' remaining check.
            If txtNewPassword.Text = txtConfirmPassword.Text Then
                Proceed = True
            Else
                Proceed = False
                ReturnValue = MsgBox("New Password and Confrim Password do not Match", MsgBoxStyle.OkOnly, "Change Password")
            End If

            'New different from Old
            If Proceed Then
                ' Only the typed old password is compared here. Whether it matches the stored
                ' password is checked next.
                If txtOldPassword.Text = txtNewPassword.Text Then
                    Proceed = False
                    ReturnValue = MsgBox("The New Password cannot be the same as the Old Password", MsgBoxStyle.OkOnly, "Change Password")
                Else
                    Proceed = True
                End If
            End If


            'Make Sure Old password is correct
            If Proceed Then
                ' The stored password in row 0 was written by applying SecurityEncryptText three
                ' times, so SecurityDecryptText is applied three times to get comparable text.
                ' OldPassword is kept so it can be restored into LogonPassword if the save later
                ' fails.
                OldPassword = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_PASSWORD)))
                If txtOldPassword.Text = OldPassword Then
                    Proceed = True
                Else
                    Proceed = False
                    ReturnValue = MsgBox("Old Password is Incorrect", MsgBoxStyle.OkOnly, "Change Password")
                End If
            End If

            'Minimum Password Length
            If Proceed Then
                ' SECURITY_PWD_MINIMUM is an inclusive lower bound. With a minimum of 8, a 7
                ' character password is refused and an 8 character one passes. A minimum of 0
                ' accepts an empty new password at this step.
                If txtNewPassword.Text.Length >= DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_MINIMUM Then
                    Proceed = True
                Else
                    Proceed = False
                    ReturnValue = MsgBox("New Password Does not meet the Minimum Password Length", MsgBoxStyle.OkOnly, "Change Password")
                End If
            End If

            'COMPLEXITY?
            If Proceed Then
                ' Runs only when the company's SECURITY_PWD_STRONG flag is set. Otherwise Proceed
                ' stays True from the length check.
                If DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_STRONG Then
                    'Any Capital?
                    Dim Chars As New System.Text.StringBuilder
                    ' The text is copied into a StringBuilder so its characters can be read by
                    ' index in the scans below.
                    Chars.Insert(0, txtNewPassword.Text)
                    Dim Ctr As Integer = 0
                    ' Each scan stops early by jumping Ctr to CtrMax on the first matching
                    ' character, which leaves Proceed True. A scan that reaches the end without a
                    ' match leaves Proceed False. An empty password fails the first scan at once,
                    ' since CtrMax is 0.
                    Dim CtrMax As Integer = Chars.Length
                    Proceed = False
                    While Ctr < CtrMax
                        ' CharIsCapital, CharIsNumber and CharIsSpecial each judge a single
                        ' character. The rules for what qualifies are decided inside those
                        ' helpers.
                        If CharIsCapital(Chars.Chars(Ctr)) = True Then
                            Ctr = CtrMax
                            Proceed = True
                        Else
                            Ctr += 1
                        End If
                    End While
                    ' The scans are nested, so only the first missing kind of character is
                    ' reported. For example, a password with a capital but no digit gets the
                    ' number message and never reaches the special-character scan.
                    If Proceed Then
                        'Any Number?
                        Ctr = 0
                        Proceed = False
                        While Ctr < CtrMax
                            If CharIsNumber(Chars.Chars(Ctr)) = True Then
                                Ctr = CtrMax
                                Proceed = True
                            Else
                                Ctr += 1
                            End If
                        End While
                        If Proceed Then
                            'Any Special?
                            Ctr = 0
                            Proceed = False
                            While Ctr < CtrMax
                                If CharIsSpecial(Chars.Chars(Ctr)) = True Then
                                    Ctr = CtrMax
                                    Proceed = True
                                Else
                                    Ctr += 1
                                End If
                            End While
                            ' The message lists characters for the user to choose from. Which
                            ' characters actually pass is decided by CharIsSpecial.
                            If Not Proceed Then
                                'Give Special Char List
                                ReturnValue = MsgBox("New Password Does not meet the Complexity Requirement (Special Character Required)" & vbNewLine & vbNewLine &
                                    "  ! # $ % + - = ? @  ", MsgBoxStyle.OkOnly, "Change Password")
                            End If
                        Else
                            ReturnValue = MsgBox("New Password Does not meet the Complexity Requirement (Number Required)", MsgBoxStyle.OkOnly, "Change Password")
                        End If
                    Else
                        ReturnValue = MsgBox("New Password Does not meet the Complexity Requirement (Capital Letter Required)", MsgBoxStyle.OkOnly, "Change Password")
                    End If
                End If
            End If

            'Check PWD History
            If Proceed Then

                ' History rows for the current alias come back newest first, so index 0 is the
                ' most recently saved password. Proceed is set True again here. An empty history,
                ' or a load that ended without success and returned 0, therefore passes this
                ' check.
                Count = Load_tbl_PWD_HISTORY()
                Proceed = True

                If Count > 0 Then

                    i = 0
                    ' Two limits apply to a matching old password. A match among the newest
                    ' SECURITY_PWD_LIMIT_QTY rows is refused outright. An older match is refused
                    ' if its saved date lies within SECURITY_PWD_LIMIT_TIME days of now. Example
                    ' with quantity 3 and 30 days: a match at index 1 is refused by quantity, a
                    ' match at index 5 dated 10 days ago is refused by days, and a match at index
                    ' 5 dated 40 days ago is accepted.
                    History_Qty_Limit = DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_LIMIT_QTY
                    History_Days_Limit = DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_LIMIT_TIME
                    ' History_Date starts as today, but it is replaced by the matching row's date
                    ' before any comparison uses it.
                    History_Date = Now.Date

                    While i < Count

                        ' Once a match has been refused, the loop still runs to Count but skips
                        ' the remaining rows, so only one message is shown.
                        If Proceed Then

                            ' History passwords use the same triple encryption as the security
                            ' row, so each one is decrypted three times before it is compared with
                            ' the new text.
                            History_Password = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_PWD_HISTORY1.tbl_PWD_HISTORY(i).PWD_HISTORY_PASSWORD)))
                            If History_Password = txtNewPassword.Text Then
                                If i < History_Qty_Limit Then
                                    Proceed = False
                                    ReturnValue = MsgBox("This password was recently used. You must use " & History_Qty_Limit.ToString & " new passwords between repeat passwords.", MsgBoxStyle.OkOnly, "Change Password")
                                Else
                                    History_Date = DS_tbl_PWD_HISTORY1.tbl_PWD_HISTORY(i).PWD_HISTORY_DATE
                                    ' DateAdd with a negated day count moves back
                                    ' History_Days_Limit days from the current date and time. A
                                    ' row saved after that moment counts as too recent.
                                    If History_Date > DateAdd(DateInterval.Day, (History_Days_Limit * -1), Now) Then
                                        Proceed = False
                                        ReturnValue = MsgBox("This password was recently used. There must be more than " & History_Days_Limit.ToString & " days between repeat passwords.", MsgBoxStyle.OkOnly, "Change Password")
                                    End If
                                End If
                            End If
                        End If

                        ' i advances on every pass, including skipped ones, so the loop always
                        ' ends after Count rows.
                        i += 1
                    End While

                End If

            End If

            'Save
            If Proceed Then
                'Changes Accepted
                LogonPassword = txtNewPassword.Text

                ' Two audit rows are queued before the database write. The password row logs its
                ' old and new values only as the word "ENCRYPTED". The expiration row logs the new
                ' date beside the decrypted current value. Security_Activate selects
                ' GlobalAdd_tbl_SECLOG or this form's Add_tbl_SECLOG, and the save further down
                ' follows the same flag.
                If Security_Activate Then
                    'GLOBAL LOG
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PASSWORD", "ENCRYPTED", "ENCRYPTED", "tbl_SECURITY", SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_ALIAS))))
                    ' The new expiration is today's date plus SECURITY_PWD_RESET days; with a
                    ' reset of 90, a change made today expires 90 days from today. The row ID
                    ' argument is the decrypted alias from row 0.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_EXPIRATION", DateAdd(DateInterval.Day, DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_RESET, Now.Date).ToString, SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_EXPIRATION.ToString))), "tbl_SECURITY", SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_ALIAS))))
                Else
                    'LOG
                    Add_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PASSWORD", "ENCRYPTED", "ENCRYPTED", "tbl_SECURITY", SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_ALIAS))))
                    Add_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_EXPIRATION", DateAdd(DateInterval.Day, DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_RESET, Now.Date).ToString, SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_EXPIRATION.ToString))), "tbl_SECURITY", SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_ALIAS))))
                End If
                
                ' Both fields are stored with SecurityEncryptText applied three times, the same
                ' layering that Load_tbl_SECURITY and the old-password check undo. The expiration
                ' is the same date logged above, stored in its string form.
                DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_PASSWORD = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(LogonPassword)))
                DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_EXPIRATION = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(DateAdd(DateInterval.Day, DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(0).SECURITY_PWD_RESET, Now.Date).ToString)))
                ' Save_tbl_SECURITY returns True when the changes were written, or when nothing
                ' was pending. It returns False when the user stopped waiting on a lock or another
                ' error ended its loop.
                If Save_tbl_SECURITY() Then
                    Proceed = True
                    ' The history row takes the date as text, the encrypted alias and the
                    ' encrypted password, which match what Load_tbl_PWD_HISTORY filters on and
                    ' what the history check decrypts. It is added only after the security save
                    ' succeeded, so a failed change never enters the history.
                    DS_tbl_PWD_HISTORY1.tbl_PWD_HISTORY.Addtbl_PWD_HISTORYRow(Now.Date.ToString, SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(LogonAlias))), SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(LogonPassword))))
                    ' A failed history save does not undo the password change. It only changes the
                    ' message shown below, and Proceed stays True so the form still closes.
                    Dim HistorySaved As Boolean = Save_tbl_PWD_HISTORY()
                    ' Writes the audit rows queued above through the store chosen by the same
                    ' Security_Activate flag.
                    If Security_Activate Then
                        Save_GDS_tbl_SECLOG()
                    Else
                        Save_tbl_SECLOG()
                    End If
                    SplashPause = True
                    If HistorySaved Then
                        ReturnValue = MsgBox("Password Successfully Changed", MsgBoxStyle.OkOnly, "Change Password")
                    Else
                        ReturnValue = MsgBox("Password Changed, but the Password History could not be saved.", MsgBoxStyle.OkOnly, "Change Password")
                    End If
                Else
                    ' Proceed False keeps the form open for another try. LogonPassword goes back
                    ' to the verified old password, and RejectChanges reverts the edits to row 0
                    ' so the in-memory row again matches the database. The audit rows queued above
                    ' stay pending in their dataset and are not written here.
                    Proceed = False
                    LogonPassword = OldPassword
                    DS_tbl_SECURITY1.RejectChanges()
                    SplashPause = True
                    ReturnValue = MsgBox("There was a problem saving your new password, please try again.", MsgBoxStyle.OkOnly, "Change Password")
                End If

            End If


            ' Closing only on success lets the user retry after any refused check or failed save.
            If Proceed Then
                Me.Close()
            End If

        Catch ex As Exception
            ' Any unexpected error is logged with its stack and shown to the user, and the form
            ' stays open. Nothing that was already saved before the error is reverted by this
            ' handler.
            AppendSB(Me.Name.ToString & ": Apply")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            Dim ReturnValue As Byte
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Leaving without a change sets LogonAlias to "FAIL", the same value the load handler uses
    ''' when no account is found.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        LogonAlias = "FAIL"
        Me.Close()

    End Sub

    ''' <summary>
    ''' Queues one row in DS_tbl_SECLOG1 describing a single field change; the database write
    ''' happens later in Save_tbl_SECLOG or Save_GDS_tbl_SECLOG. Every text argument is normalised
    ''' the same way. Nothing or an empty string becomes "NOTHING", because VB's = treats Nothing
    ''' and "" as equal. Text over 80 characters keeps its first 80 followed by "...", so a 100
    ''' character value is stored as 83 characters.
    ''' </summary>
    Friend Sub Add_tbl_SECLOG(ByVal parAlias As String, ByVal parDate As Date, ByVal parField As String, ByVal parNewValue As String, ByVal parOldValue As String, ByVal parTable As String, ByVal parRowID As String)

        Dim FieldAlias As String
        Dim FieldDate As String
        Dim FieldField As String
        Dim FieldNewValue As String
        Dim FieldOldValue As String
        Dim FieldTable As String
        Dim FieldRowID As String
        Dim FieldYMD As String
        Dim FieldDID As String
        Dim FieldTID As String

        Dim LogYear, LogMonth, LogDay As String

        ' The day key is built from year, month and day. Month and day are padded to two digits,
        ' so day 7 of month 9 gives "09" and then "07" after the year.
        LogDay = DatePart(DateInterval.Day, parDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        LogMonth = DatePart(DateInterval.Month, parDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        LogYear = DatePart(DateInterval.Year, parDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        ' LogDay and LogMonth hold text. The comparison with 10 converts them back to numbers, and
        ' only values 1 to 9 get a leading zero.
        If LogDay < 10 Then LogDay = "0" & LogDay
        If LogMonth < 10 Then LogMonth = "0" & LogMonth

        FieldYMD = LogYear & LogMonth & LogDay


        If parAlias = Nothing Then
            parAlias = "NOTHING"
        Else
            If parAlias.Length > 80 Then
                parAlias = parAlias.Remove(80) & "..."
            End If
        End If

        ' Nothing for a Date is the earliest Date value, and that case is logged as the text
        ' "NOTHING". Any other date is stored later in its default string form.
        If parDate = Nothing Then
            FieldDate = "NOTHING"
        End If

        If parField = Nothing Then
            parField = "NOTHING"
        Else
            If parField.Length > 80 Then
                parField = parField.Remove(80) & "..."
            End If
        End If

        If parNewValue = Nothing Then
            parNewValue = "NOTHING"
        Else
            If parNewValue.Length > 80 Then
                parNewValue = parNewValue.Remove(80) & "..."
            End If
        End If

        If parOldValue = Nothing Then
            parOldValue = "NOTHING"
        Else
            If parOldValue.Length > 80 Then
                parOldValue = parOldValue.Remove(80) & "..."
            End If
        End If

        If parTable = Nothing Then
            parTable = "NOTHING"
        Else
            If parTable.Length > 80 Then
                parTable = parTable.Remove(80) & "..."
            End If
        End If

        If parRowID = Nothing Then
            parRowID = "NOTHING"
        Else
            If parRowID.Length > 80 Then
                parRowID = parRowID.Remove(80) & "..."
            End If
        End If

        FieldAlias = parAlias
        If parDate <> Nothing Then FieldDate = parDate
        FieldField = parField
        FieldNewValue = parNewValue
        FieldOldValue = parOldValue
        FieldRowID = parRowID
        FieldTable = parTable
        ' FieldDID carries the eight character day key, and FieldTID carries the short time form
        ' of parDate, which has hours and minutes but no seconds.
        FieldDID = FieldYMD
        FieldTID = FormatDateTime(parDate, DateFormat.ShortTime)

        ' The argument order here must match the generated Addtbl_SECLOGRow signature: alias,
        ' date, field, new value, old value, row ID, table, DID, TID, and a final True flag.
        ' FieldRowID is passed before FieldTable, although this method's own parameters take the
        ' table before the row ID.
        DS_tbl_SECLOG1.tbl_SECLOG.Addtbl_SECLOGRow(FieldAlias, FieldDate, FieldField, FieldNewValue, FieldOldValue, FieldRowID, FieldTable, FieldDID, FieldTID, True)

    End Sub


#Region "Load-COMPANY_INFO"


    ''' <summary>
    ''' Runs the company query inside the lock-retry loop shared by every Load_ and Save_ method
    ''' here. The query is the shared field list plus the caller's WHERE clause. The method returns
    ''' how many rows the form's binding context sees, and unlike Load_tbl_SECURITY it returns that
    ''' count whatever the outcome of the loop.
    ''' </summary>
    Private Function Load_tbl_COMPANY_INFO(ByVal parSQLWhereClause As String) As Integer

        Dim ReturnValue As Byte

        Try
            ' The retry state lives in shared fields rather than locals, so it is reset on entry,
            ' and one loop running inside another would reset the other's counters. DBLocked keeps
            ' the loop going. DBLockedProceed turns False when the user gives up or a non-lock
            ' error occurs, and DBLockedFail records that outcome.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Try
                        ' parSQLWhereClause is appended right after the table name, so it must
                        ' begin with a space and the keyword WHERE, as the load handler's argument
                        ' does.
                        DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & parSQLWhereClause

                        ' When CheckDBConnection reports the database unavailable, a "Database is
                        ' in use" exception is thrown. The Catch below then handles it like any
                        ' other failure, and DBException decides whether it counts as a lock to
                        ' retry.
                        If CheckDBConnection(True) Then
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Clear runs before Fill so that rows from an earlier load are
                            ' replaced rather than added to.
                            DS_tbl_COMPANY_INFO1.Clear()
                            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                        Else
                            Dim LocalException As System.Exception
                            LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw LocalException
                        End If
                        ' A retry count above zero means at least one earlier attempt failed, so
                        ' reaching this line records that the lock cleared.
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Only failures that DBException accepts as a lock are retried. Anything
                        ' else is logged, ends the loop, and is rethrown to the outer Catch, which
                        ' shows it to the user.
                        If DBException(ex.Message.ToString) Then
                            ' After five retries the user is asked whether to keep waiting. Yes
                            ' resets the count for another five tries; No ends the loop with
                            ' DBLockedProceed False. In order: the first failure logs "Retry 1 of
                            ' 5", the fifth logs "Retry 5 of 5", and the sixth finds the count at
                            ' 5 and asks.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                                If ReturnValue = vbNo Then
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
                                DBLockedRetry = DBLockedRetry + 1
                                ' Waits by looping until DBLockedPause is False, then sets it True
                                ' again so the next failure waits too. The loop never changes the
                                ' flag itself, so it ends only when DBLockedPause is lowered from
                                ' outside this method.
                                While DBLockedPause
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
                    End Try
                Finally
                    ' This loader always closes the connection, whereas the other methods here
                    ' close it only when KeepDBConnectionOpen is False.
                    OleDbConnection1.Close()
                End Try

            End While
            ' Puts the shared retry fields back to their starting values so the next loop in this
            ' form starts fresh.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
        End If
        ' The count comes from the form's currency manager for the table, which reflects the rows
        ' in DS_tbl_COMPANY_INFO1 after the fill.
        Return Me.BindingContext.Item(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count

    End Function

#End Region

#Region "Load-SECURITY"

    ''' <summary>
    ''' Reads the security row for the current LogonAlias through the same retry loop as
    ''' Load_tbl_COMPANY_INFO. It returns the row count, or 0 when the user stopped waiting on a
    ''' lock or another error ended the loop. The load handler treats 0 as no account.
    ''' </summary>
    Private Function Load_tbl_SECURITY() As Integer

        Dim ReturnValue As Byte

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If CheckDBConnection(True) Then

                        ' Aliases are stored encrypted, so the lookup applies SecurityEncryptText
                        ' three times to LogonAlias and matches the result against SECURITY_ALIAS.
                        ' OleDb binds '?' placeholders by position, so the single parameter fills
                        ' the single placeholder.
                        DA_tbl_SECURITY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY" &
                                                                    " WHERE (SECURITY_ALIAS = ?)"
                        ' Clearing first keeps parameters from piling up on the shared command
                        ' when this runs again on a retry.
                        DA_tbl_SECURITY.SelectCommand.Parameters.Clear()
                        DA_tbl_SECURITY.SelectCommand.Parameters.AddWithValue("SECURITY_ALIAS", SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(LogonAlias))))

                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_SECURITY1.Clear()
                        DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)
                    Else
                        Dim LocalException As System.Exception
                        LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw LocalException
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If ReturnValue = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
                        Throw ex
                    End If
                Finally
                    ' The connection stays open between calls when KeepDBConnectionOpen is True.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try

            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_SECURITY (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is still True after a successful fill. It is False only after a refusal
        ' to wait or a non-lock error, and in that case the count is not consulted.
        If DBLockedProceed Then
            Return Me.BindingContext.Item(DS_tbl_SECURITY1, "tbl_SECURITY").Count
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Writes the pending edits of DS_tbl_SECURITY1 through DA_tbl_SECURITY inside the shared retry
    ''' loop. When there are no changes, the method does no database work and returns True. The
    ''' result is True unless the user stopped waiting on a lock or another error ended the loop.
    ''' </summary>
    Private Function Save_tbl_SECURITY() As Boolean

        Dim ReturnValue As Byte

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' EndCurrentEdit commits any edit still open on the bound row, so that
                    ' GetChanges below sees it.
                    Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").EndCurrentEdit()
                    Dim TestDS As New DS_tbl_SECURITY
                    ' GetChanges copies only the added, modified or deleted rows, and returns
                    ' Nothing when there are none, which the next check relies on.
                    TestDS = DS_tbl_SECURITY1.GetChanges
                    If TestDS IsNot Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update writes only the changed copy. Merging that copy back and
                                ' calling AcceptChanges marks the form's rows unchanged, so a
                                ' later GetChanges does not send the same edits again.
                                DA_tbl_SECURITY.Update(TestDS)
                                DS_tbl_SECURITY1.Merge(TestDS)
                                DS_tbl_SECURITY1.AcceptChanges()
                            Else
                                Dim LocalException As System.Exception
                                LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw LocalException
                            End If
                        Catch ex As Exception
                            ' The exception is rethrown so the outer Catch can decide between a
                            ' retry and a failure. The Finally still closes the connection first
                            ' when KeepDBConnectionOpen is False.
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If ReturnValue = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        ' True also covers the case where no changes were pending.
        If DBLockedProceed Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region "Load-PWD_HISTORY"

    ''' <summary>
    ''' Loads the password history for the current alias through the same retry loop. It returns the
    ''' row count, or 0 when the loop ended without success. btnApply_Click relies on the descending
    ''' PWD_HISTORY_ID order to treat index 0 as the most recent password.
    ''' </summary>
    Private Function Load_tbl_PWD_HISTORY() As Integer

        Dim ReturnValue As Byte

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If CheckDBConnection(True) Then

                        DA_tbl_PWD_HISTORY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PWD_HISTORY() & " FROM tbl_PWD_HISTORY" & _
                            " WHERE (PWD_HISTORY_ALIAS = ?) ORDER BY PWD_HISTORY_ID DESC"
                        DA_tbl_PWD_HISTORY.SelectCommand.Parameters.Clear()
                        ' The alias parameter is encrypted the same way the history rows store it,
                        ' so the filter matches the rows that btnApply_Click adds.
                        DA_tbl_PWD_HISTORY.SelectCommand.Parameters.AddWithValue("PWD_HISTORY_ALIAS", SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(LogonAlias))))

                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_PWD_HISTORY1.Clear()
                        DA_tbl_PWD_HISTORY.Fill(DS_tbl_PWD_HISTORY1)
                    Else
                        Dim LocalException As System.Exception
                        LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw LocalException
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If ReturnValue = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_PWD_HISTORY (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try

            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_PWD_HISTORY (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            Return Me.BindingContext.Item(DS_tbl_PWD_HISTORY1, "tbl_PWD_HISTORY").Count
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Saves the history row added by btnApply_Click, using the same GetChanges, Update, Merge and
    ''' AcceptChanges sequence as Save_tbl_SECURITY. True means the row was written or nothing was
    ''' pending.
    ''' </summary>
    Private Function Save_tbl_PWD_HISTORY() As Boolean

        Dim ReturnValue As Byte

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_PWD_HISTORY1, "tbl_PWD_HISTORY").EndCurrentEdit()
                    Dim TestDS As New DS_tbl_PWD_HISTORY
                    TestDS = DS_tbl_PWD_HISTORY1.GetChanges
                    If TestDS IsNot Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_PWD_HISTORY.Update(TestDS)
                                DS_tbl_PWD_HISTORY1.Merge(TestDS)
                                DS_tbl_PWD_HISTORY1.AcceptChanges()
                            Else
                                Dim LocalException As System.Exception
                                LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw LocalException
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If ReturnValue = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_PWD_HISTORY (1)")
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
            AppendSB(Me.Name.ToString & ": Save_tbl_PWD_HISTORY (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region "Save-SECLOG"

    ''' <summary>
    ''' Writes the audit rows queued by Add_tbl_SECLOG, using the same retry loop and change
    ''' sequence as the other savers. It returns no result, so a failure is visible only through the
    ''' logged entry and the message box.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()

        Dim ReturnValue As Byte

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                    Dim TestDS As New DS_tbl_SECLOG
                    TestDS = DS_tbl_SECLOG1.GetChanges
                    If TestDS IsNot Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Each queued log row is an added row, so Update inserts one
                                ' record for each Add_tbl_SECLOG call made since the last
                                ' successful save.
                                DA_tbl_SECLOG.Update(TestDS)
                                DS_tbl_SECLOG1.Merge(TestDS)
                                DS_tbl_SECLOG1.AcceptChanges()
                            Else
                                Dim LocalException As System.Exception
                                LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw LocalException
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If ReturnValue = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub


    ''' <summary>
    ''' Used when Security_Activate is set. It merges the rows held in GDS_tbl_SECLOG into
    ''' DS_tbl_SECLOG1 and writes the pending changes. When GDS_tbl_SECLOG is empty, it skips all
    ''' database work.
    ''' </summary>
    Private Sub Save_GDS_tbl_SECLOG()

        Dim ReturnValue As Byte

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merge keeps each row's state, so rows added to the global set appear as
                        ' added rows in GetChanges here.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim TestDS As New DS_tbl_SECLOG
                        TestDS = DS_tbl_SECLOG1.GetChanges
                        If TestDS IsNot Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(TestDS)
                                    DS_tbl_SECLOG1.Merge(TestDS)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim LocalException As System.Exception
                                    LocalException = New System.Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw LocalException
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ReturnValue = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If ReturnValue = vbNo Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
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
            'Notify User
            ProcessingPause = True
            SplashPause = True
            Dim myTitle As String
            myTitle = Me.Text.ToString & " Error"
            ReturnValue = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, myTitle)
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The global rows are cleared only when the loop finished normally, which includes the
        ' case where the merge left nothing to write. After a refusal to wait or another error
        ' they remain in GDS_tbl_SECLOG.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
        End If

    End Sub


    ''' <summary>
    ''' Drops every pending global audit row without writing any of them.
    ''' </summary>
    Private Sub Clear_GDS_tbl_SECLOG()

        GDS_tbl_SECLOG.tbl_SECLOG.Clear()


    End Sub

#End Region

    ''' <summary>
    ''' Each password box refreshes the caps lock label when it is entered and after every key
    ''' release. When caps lock is on, the mismatch label is hidden so that only one warning shows
    ''' at a time.
    ''' </summary>
    Private Sub txtNewPassword_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtNewPassword.Enter

        If Control.IsKeyLocked(Keys.CapsLock) Then
            lblPasswordError.Visible = False
            lblCapsLock.Visible = True
        Else
            lblCapsLock.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' KeyUp also fires when the caps lock key itself is released, so toggling it while typing
    ''' updates the label at once.
    ''' </summary>
    Private Sub txtNewPassword_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNewPassword.KeyUp

        If Control.IsKeyLocked(Keys.CapsLock) Then
            lblPasswordError.Visible = False
            lblCapsLock.Visible = True
        Else
            lblCapsLock.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Same caps lock handling as the new password box, applied to the confirmation box.
    ''' </summary>
    Private Sub txtConfirmPassword_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtConfirmPassword.Enter

        If Control.IsKeyLocked(Keys.CapsLock) Then
            lblPasswordError.Visible = False
            lblCapsLock.Visible = True
        Else
            lblCapsLock.Visible = False
        End If

    End Sub

    Private Sub txtConfirmPassword_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtConfirmPassword.KeyUp

        If Control.IsKeyLocked(Keys.CapsLock) Then
            lblPasswordError.Visible = False
            lblCapsLock.Visible = True
        Else
            lblCapsLock.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Runs when focus leaves the confirmation box, so a mismatch shows before Apply is pressed.
    ''' The caps lock label is hidden so that only the mismatch label shows; btnApply_Click still
    ''' repeats this comparison on its own.
    ''' </summary>
    Private Sub txtConfirmPassword_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtConfirmPassword.Leave

        If txtNewPassword.Text <> txtConfirmPassword.Text Then
            lblCapsLock.Visible = False
            lblPasswordError.Visible = True
        Else
            lblPasswordError.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same caps lock handling, applied when the old password box is entered.
    ''' </summary>
    Private Sub txtOldPassword_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtOldPassword.Enter

        If Control.IsKeyLocked(Keys.CapsLock) Then
            lblPasswordError.Visible = False
            lblCapsLock.Visible = True
        Else
            lblCapsLock.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same caps lock handling, applied after each key release in the old password box.
    ''' </summary>
    Private Sub txtOldPassword_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtOldPassword.KeyUp

        If Control.IsKeyLocked(Keys.CapsLock) Then
            lblPasswordError.Visible = False
            lblCapsLock.Visible = True
        Else
            lblCapsLock.Visible = False
        End If

    End Sub

End Class
