' Manages security accounts and audit-log verification for the Security form. SetAdvanced loads
' every tbl_SECURITY row into DS_tbl_SECURITY1, sets each row's SECURITY_ADVANCED flag and saves.
' VerifySecLog calls Load_tbl_SECLOG again and again to fetch batches of rows not yet cleared. It
' rewrites each batch, marks the rows cleared, saves and reloads until nothing is left or the user
' stops it. The add, edit and delete buttons log the attempt, start a ClassResourceThreads, open a
' modal form and refresh the list. Both loaders share the module-level DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause flags for their lock-retry loop.
Imports System.Windows.Forms

Partial Public Class Security
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every security row to the same SECURITY_ADVANCED value, True or False, taken from
    ''' parAdvanced.
    ''' </summary>
    Private Sub SetAdvanced(ByVal parAdvanced As Boolean)
        Dim RecordCount As Integer = 0
        Dim RowCount As Integer = 0

        ' All three database-type branches make the same call with an empty filter, so every
        ' tbl_SECURITY row is loaded into dataset 1.
        DS_tbl_SECURITY1.Clear()
        Select Case SQL_DatabaseType
            Case "MDE"
                Load_tbl_SECURITY("", 1)
            Case "SQL"
                Load_tbl_SECURITY("", 1)
            Case Else 'ACCDB
                Load_tbl_SECURITY("", 1)
        End Select
        BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position = RowCount

        ' The binding manager's Count is the number of rows just loaded, so RecordCount is the
        ' number of rows the loop will visit.
        RecordCount = BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count
        Do While (RowCount < RecordCount)
            Try
                If parAdvanced Then
                    DS_tbl_SECURITY1.tbl_SECURITY(RowCount).SECURITY_ADVANCED = True
                Else
                    DS_tbl_SECURITY1.tbl_SECURITY(RowCount).SECURITY_ADVANCED = False
                End If
                RowCount = RowCount + 1
            Catch ex As Exception
                ' Setting RowCount to RecordCount ends the loop on the first failure, but rows
                ' changed before the failure keep their new value.
                RowCount = RecordCount 'if there is a failure exit loop
                AppendSB(Name.ToString & ": SetAdvanced")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
        Loop
        ' The save runs whether the loop finished or stopped early, so any partial change is still
        ' written.
        Save_tbl_SECURITY()

    End Sub

    ''' <summary>
    ''' Works through the uncleared audit rows in batches. The function never assigns a return
    ''' value, so it always yields the Boolean default, False.
    ''' </summary>
    Private Function VerifySecLog() As Boolean
        'verify that the audit log is validated for current installations

        'start the animation
        WorkingBit = True
        ' XProcessCount counts nested busy operations. Only the outermost caller, the one that
        ' brings the count to 1, resets the splash progress and starts the indicator.
        XProcessCount = XProcessCount + 1
        Dim IndicatorClass As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            IndicatorClass.Start()
        End If
        AppendSB("Validating Audit Log...")


        Dim RecordCount As Integer = 0
        Dim RowCount As Integer = 0

        ' The SQL branch filters on 0 and the other branches on FALSE. parTop True caps each load
        ' at 500 rows.
        DS_tbl_SECLOG1.Clear()
        Select Case SQL_DatabaseType
            Case "MDE"
                Load_tbl_SECLOG(" WHERE (SECLOG_CLEAR = FALSE)", True)
            Case "SQL"
                Load_tbl_SECLOG(" WHERE (SECLOG_CLEAR = 0)", True)
            Case Else 'ACCDB
                Load_tbl_SECLOG(" WHERE (SECLOG_CLEAR = FALSE)", True)
        End Select

        ' Progress restarts at 1 of 2, and each batch then raises the maximum by its row count.
        SplashProgress = 1
        SplashProgressMax = 2

        RecordCount = BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").Count

        'allow for situations were verify audit log is 1000+ records
        Dim throwOK As Boolean = True
        ' KillCount counts batches done since the last prompt, and NotOK is the threshold. With
        ' NotOK 3 the prompt appears once KillCount reaches 4, that is after four batches or up to
        ' 2,000 rows. Cancel sets NotOK to 19, so the next prompt waits for 20 batches, up to
        ' 10,000 rows.
        Dim KillCount As Integer = 0
        Dim NotOK As Integer = 3
        ' The loop goes on while the reload after each batch still finds uncleared rows, or until
        ' the user declines.
        Do While RecordCount > 0
            If KillCount > NotOK Then
                ProcessingPause = True
                Select Case MsgBox("There more audit records to verify, do you wish to continue with the verification?" & vbNewLine & vbNewLine & "(Press Cancel to suppres this message for the next 10k records))", MsgBoxStyle.YesNoCancel, "Verify Audit Records")
                    Case MsgBoxResult.Yes
                        throwOK = True
                        KillCount = 0
                        NotOK = 3
                    Case MsgBoxResult.Cancel
                        throwOK = True
                        KillCount = 0
                        NotOK = 19
                    ' Any answer other than Yes or Cancel sets RecordCount to 0, which ends the
                    ' outer loop, and disables the audit search and export controls.
                    Case Else 'MsgBoxResult.No = MsgBoxResult.Ok
                        RecordCount = 0
                        throwOK = False
                        NotOK = 0
                        AUDchkSearchDate.Enabled = False
                        AUDchkSearchInvoice.Enabled = False
                        AUDchkSearchUser.Enabled = False
                        AUDbtnExecute.Enabled = False
                        AUDbtnExport.Enabled = False
                End Select
                ProcessingPause = False
            End If
            ' throwOK is False only after the user declines, so no batch is processed in that
            ' case.
            If throwOK Then
                SplashProgressMax = SplashProgressMax + RecordCount
                RowCount = 0
                ' Each batch is a fresh load, so indexing restarts at row 0.
                BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").Position = RowCount
                Do While (RowCount < RecordCount)
                    ' Each text column is passed through SecurityDecryptText three times, nested,
                    ' and written back to the same row. SECLOG_CLEAR is then set True.
                    Try
                        'ALL TEXT
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_ALIAS = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_ALIAS)))
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_DATE = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_DATE)))
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_FIELD = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_FIELD)))
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_NEWVALUE = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_NEWVALUE)))
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_OLDVALUE = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_OLDVALUE)))
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_TABLE = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_TABLE)))
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_ROWID = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_ROWID)))
                        ' Marking the row cleared is what lets the outer loop end, because the
                        ' reload selects only rows whose SECLOG_CLEAR is false.
                        DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_CLEAR = True
                        ' If the three-pass rewrite of SECLOG_DID or SECLOG_TID throws, both
                        ' values are rebuilt from the already rewritten SECLOG_DATE.
                        Try
                            'a patch for allowing both old(text) and new(date/time/datetime) types of dates in audit log
                            DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_DID = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_DID)))
                            DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_TID = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_TID)))
                        Catch ex As Exception
                            Try
                                Dim exdt As Date = Convert.ToDateTime(DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_DATE)

                                ' SECLOG_DID becomes year, month and day with zero-padded month
                                ' and day. For day 7 of month 3 the string ends in "0307". For
                                ' hour 14 and minute 5, SECLOG_TID becomes "14:5", because the
                                ' minute is not padded.
                                Dim tbuilder As New System.Text.StringBuilder
                                tbuilder.Insert(0, DatePart(DateInterval.Year, exdt))
                                If exdt.Month < 10 Then
                                    tbuilder.Append("0" & DatePart(DateInterval.Month, exdt))
                                Else
                                    tbuilder.Append(DatePart(DateInterval.Month, exdt))
                                End If
                                If exdt.Day < 10 Then
                                    tbuilder.Append("0" & DatePart(DateInterval.Day, exdt))
                                Else
                                    tbuilder.Append(DatePart(DateInterval.Day, exdt))
                                End If

                                DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_DID = tbuilder.ToString
                                DS_tbl_SECLOG1.tbl_SECLOG(RowCount).SECLOG_TID = exdt.Hour.ToString & ":" & exdt.Minute.ToString
                            Catch exb As Exception
                                ' When the date cannot be parsed, the batch stops and KillCount is
                                ' pushed past NotOK. With the increment at the end of the batch,
                                ' this forces the continue prompt on the next pass.
                                throwOK = False
                                RowCount = RecordCount + 1
                                KillCount = NotOK + 1
                            End Try

                        End Try

                        'END OF TEXT

                        RowCount = RowCount + 1
                        ' Progress advances one step per processed row, matching the amount added
                        ' to SplashProgressMax for the batch.
                        SplashProgress = SplashProgress + 1
                    Catch ex As Exception
                        ' Any other failure ends this batch only. Rows handled before it are still
                        ' saved below, and the reload decides whether another batch follows.
                        RowCount = RecordCount 'if there is a failure exit loop
                        AppendSB(Name.ToString & ": VerifySecLog")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                    End Try
                Loop

                ' The one-second pause comes before the dataset is cleared and reloaded, so the
                ' next batch reflects what was just saved.
                Save_tbl_SECLOG()
                System.Threading.Thread.Sleep(1000) 'let all background saves complete first
                DS_tbl_SECLOG1.Clear()
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_SECLOG(" WHERE (SECLOG_CLEAR = FALSE)", True)
                    Case "SQL"
                        Load_tbl_SECLOG(" WHERE (SECLOG_CLEAR = 0)", True)
                    Case Else 'ACCDB
                        Load_tbl_SECLOG(" WHERE (SECLOG_CLEAR = FALSE)", True)
                End Select
                ' The new count drives both the outer loop condition and the size of the next
                ' batch.
                RecordCount = BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").Count
                ' KillCount grows by one per batch and is compared with NotOK at the top of the
                ' next pass.
                KillCount = KillCount + 1
            End If
        Loop

        'stop animation
        XProcessCount = XProcessCount - 1
        ' Only when the nesting count falls back to zero is WorkingBit cleared and the indicator
        ' reference dropped.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            IndicatorClass = Nothing
            GC.Collect()
        End If

    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Records the add attempt in the general and security logs and queues a message in GlobalSecSB
    ''' and GlobalSecSubject before starting the resource thread.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        AppendSB("AddNewSecurity: " & Security_Alias)
        AppendSecurity("AddNewSecurity: " & Security_Alias)
        LogGSB()
        GlobalSecSB.Append(Security_Alias & " is attempting to ADD a new security account. Their current Administrative access level is: " & Security_Security.ToString)
        GlobalSecSubject = "TA Security Log - Tow Administrator Security Change"

        'check security to make sure this is an adminstrator
        Dim SecurityLogThread As New ClassResourceThreads(19, "SECURITY", #1/1/1901#)
        ' The thread is started with 19, "SECURITY" and a fixed date, and its local reference is
        ' dropped at once. The form does not wait for it.
        SecurityLogThread.Start()
        SecurityLogThread = Nothing

        ' ShowDialog blocks until SecurityAdd closes, so FillListView refreshes the user list with
        ' whatever the dialog changed.
        Dim form As New SecurityAdd
        form.ShowDialog(Me)
        FillListView()

        ' SubFormLoading is reset only after the dialog returns.
        SubFormLoading = False
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Editing needs a selected user. With none, a message box appears inside ProcessingPause
        ' and nothing else happens.
        If lvwViewUsers.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", vbOKOnly, "No User Selected")
            ProcessingPause = False
        Else
            ' The text of the first selected item is stored in the shared SECSQLCriteria before
            ' the edit dialog opens and is written to both logs.
            SECSQLCriteria = lvwViewUsers.SelectedItems(0).Text
            AppendSB("EditExistingSecurity: " & Security_Alias & ": " & SECSQLCriteria)
            AppendSecurity("EditExistingSecurity: " & Security_Alias & ": " & SECSQLCriteria)
            LogGSB()
            GlobalSecSB.Append(Security_Alias & " is attempting to EDIT an existing security account. Their current Administrative access level is: " & Security_Security.ToString)
            GlobalSecSubject = "TA Security Log - Tow Administrator Security Change"

            'check security to make sure this is an adminstrator
            Dim SecurityLogThread As New ClassResourceThreads(19, "SECURITY", #1/1/1901#)
            SecurityLogThread.Start()
            SecurityLogThread = Nothing

            ' The list is refilled after the modal dialog closes.
            Dim form As New SecurityEdit
            form.ShowDialog(Me)
            FillListView()

            SubFormLoading = False
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Works like the edit path: it needs a selection, stores the first selected item's text in
        ' SECSQLCriteria and opens SecurityDelete modally.
        If lvwViewUsers.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to delete", vbOKOnly, "No User Selected")
            ProcessingPause = False
        Else
            SECSQLCriteria = lvwViewUsers.SelectedItems(0).Text
            AppendSB("DeleteExistingSecurity: " & Security_Alias & ": " & SECSQLCriteria)
            AppendSecurity("DelteExistingSecurity: " & Security_Alias & ": " & SECSQLCriteria)
            LogGSB()
            GlobalSecSB.Append(Security_Alias & " is attempting to DELETE an existing security account. Their current Administrative access level is: " & Security_Security.ToString)
            GlobalSecSubject = "TA Security Log - Tow Administrator Security Change"

            'check security to make sure this is an adminstrator
            Dim SecurityLogThread As New ClassResourceThreads(19, "SECURITY", #1/1/1901#)
            SecurityLogThread.Start()
            SecurityLogThread = Nothing

            Dim form As New SecurityDelete
            form.ShowDialog(Me)
            FillListView()

            SubFormLoading = False
        End If
    End Sub

    ''' <summary>
    ''' After the password-rules dialog closes, company information is reloaded for CompanyName1.
    ''' Any result other than exactly 1 is logged and reported in a message box.
    ''' </summary>
    Private Sub SECbtnEditPasswordRules_Click(sender As Object, e As EventArgs) Handles SECbtnEditPasswordRules.Click
        Dim form As New SecurityPasswordRules
        form.ShowDialog(Me)
        ' CompanyName1 goes through SQLStringPrepSQL before it is placed inside the quoted WHERE
        ' literal.
        If Load_tbl_COMPANY_INFO(" WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "'") <> 1 Then
            AppendSB(Name.ToString & ": Load")
            AppendSB("Failed to Load Company Information")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("There was an error loading your Company Information, please try again or contact TALVETIA for assistance.", vbOKOnly, "Load Company Info Error")
            SplashPause = False
            ProcessingPause = False
        Else
        End If

    End Sub

    ''' <summary>
    ''' Fills DS_tbl_SECURITY1 when DatasetID is 1 and DS_tbl_SECURITY2 for any other value. Lock
    ''' errors are retried through the shared DBLocked flags.
    ''' </summary>
    Private Sub Load_tbl_SECURITY(ByVal parSQLWhereClause As String, ByVal DatasetID As Integer)
        Try
            'avoid locked data errors, retry every 1 second or abort if in use

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The clause is appended directly after the table name, so it must be empty or
                    ' begin with a space.
                    DA_tbl_SECURITY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY" & parSQLWhereClause
                    ' When CheckDBConnection fails, an exception is thrown into the same catch
                    ' block, and DBException then decides whether it counts as a lock.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        If DatasetID = 1 Then
                            DS_tbl_SECURITY1.Clear()
                            DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)
                        Else
                            DS_tbl_SECURITY2.Clear()
                            DA_tbl_SECURITY.Fill(DS_tbl_SECURITY2)
                        End If
                    Else
                        Throw New System.Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'lock exception
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") <> MsgBoxResult.Yes Then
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
                            ' Spins while DBLockedPause is True, then sets it True again so the
                            ' next retry also waits.
                            While DBLockedPause
                                'wait for LockError
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_SECURITY")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ' A non-lock error ends the retry loop and is rethrown to the outer catch,
                        ' which shows it to the user.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, successful or not.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' The shared flags are put back to their armed state for the next loader that uses
            ' them.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_SECURITY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then

        Else

        End If

    End Sub

    ''' <summary>
    ''' Returns the number of rows loaded into DS_tbl_SECLOG1. It returns 0 if the user declined to
    ''' wait or a non-lock error stopped the load.
    ''' </summary>
    Private Function Load_tbl_SECLOG(ByVal parWhereClause As String, ByVal parTop As Boolean) As Integer
        Try
            'avoid locked data errors, retry every 1 second or abort if in use
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    If parTop Then
                        ' TOP 500 sets the batch size VerifySecLog works through on each pass.
                        DA_tbl_SECLOG.SelectCommand.CommandText = "SELECT TOP 500 " & FieldList_tbl_SECLOG() & " FROM tbl_SECLOG" & parWhereClause
                    Else
                        DA_tbl_SECLOG.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECLOG() & " FROM tbl_SECLOG" & parWhereClause
                    End If
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_SECLOG1.Clear()
                        ' The command timeout is 600 seconds.
                        DA_tbl_SECLOG.SelectCommand.CommandTimeout = 600 'sql database fix
                        DA_tbl_SECLOG.Fill(DS_tbl_SECLOG1)
                    Else
                        Throw New System.Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'lock exception
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") <> MsgBoxResult.Yes Then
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
                            While DBLockedPause
                                'wait for LockError
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Unlike the security loader, the connection stays open when
                    ' KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is False only when the user declined to wait or a non-lock error
        ' occurred. In those cases 0 is returned even if some rows were filled.
        If DBLockedProceed Then
            Return BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").Count
        Else
            Return 0
        End If

    End Function
End Class
