' Handles the security options and audit search parts of the Security form. It saves company
' information inside a retry loop that survives database locks, reacts to option controls, and
' turns the audit controls into a WHERE clause. Save_tbl_COMPANY_INFO uses the shared DBLocked,
' DBLockedProceed, DBLockedFail, DBLockedRetry and DBLockedPause flags, and resets them when its
' loop finishes without an escaping error. Several handlers return early while SubFormLoading or
' NoEvents is set, so changes made in code during load or close trigger nothing.
' AUDbtnExecute_Click builds a filter on SECLOG_DID, SECLOG_ALIAS or SECLOG_ROWID and passes it to
' FillAuditListView.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic.Strings

Partial Public Class Security
    Inherits System.Windows.Forms.Form

    Private Sub Save_tbl_COMPANY_INFO()

        Try
            ' Sets up the flags for one pass of the lock loop: no retries yet, proceeding, loop
            ' active, not failed.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass either finishes the save (DBLocked becomes False) or catches a lock error,
            ' waits and tries the whole save again.
            Do While DBLocked

                'this loop is used to process the actual sub and handle lock error
                Try

                    ' Commits any pending edit from bound controls into the dataset, so GetChanges
                    ' below includes it.
                    Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").EndCurrentEdit()
                    Dim dsChanges As New DS_tbl_COMPANY_INFO
                    ' GetChanges returns Nothing when no row is added, modified or deleted, so an
                    ' unchanged dataset writes nothing.
                    dsChanges = DS_tbl_COMPANY_INFO1.GetChanges

                    If Not dsChanges Is Nothing Then
                        'hasChanges evaluates to True when there are changes
                        Try
                            Try
                                If CheckDBConnection(True) = True Then
                                    ' The connection is opened only when it is closed, so an
                                    ' already open connection is reused rather than opened twice.
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_COMPANY_INFO.Update(dsChanges)
                                    ' Merging the saved copy back and then accepting changes marks
                                    ' every row unchanged, so the next save does not send the same
                                    ' rows again.
                                    DS_tbl_COMPANY_INFO1.Merge(dsChanges)
                                    DS_tbl_COMPANY_INFO1.AcceptChanges()
                                Else
                                    ' A failed connection check is turned into an exception so it
                                    ' goes through the same catch below as a real database error.
                                    Dim td As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw td
                                End If
                            Catch ex As Exception
                                Throw ex
                            End Try
                        Finally
                            ' Runs on success and on error, so no path leaves the connection open
                            ' between retries.
                            OleDbConnection1.Close()
                        End Try
                    End If

                    ' A message is shown only when at least one earlier pass failed on a lock.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    DBLocked = False

                Catch ex As Exception
                    ' DBException decides from the message text whether the error counts as a lock
                    ' and should be retried.
                    If DBException(ex.Message.ToString) = True Then
                        ' After five lock retries the user decides: No ends the loop with
                        ' DBLockedFail set, Yes resets the counter so the next message reads
                        ' "Retry 1 of 5".
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause stays raised while the question is open and is
                            ' cleared once it is answered.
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
                        ' Skipped after a No answer, so the loop condition, now False, ends the
                        ' loop without another wait.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Nothing in this loop changes DBLockedPause, so the wait ends only
                            ' when that flag is cleared outside this method.
                            While DBLockedPause = True
                                'processing Pauses here
                            End While
                            ' Raised again so the next failed pass also waits before retrying.
                            DBLockedPause = True
                        End If
                    Else
                        'if the error is another error we continue from here 
                        AppendSB(Me.Name.ToString & ": Save_tbl_COMPANY_INFO")
                        ' Any error that is not a lock is logged with its stack, ends the loop
                        ' with the fail flags set, and is rethrown to the outer handler.
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            Loop
            ' Restores the flags to their starting values for the next save or lock-aware call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            'catch any other unexpected error here
            AppendSB(Me.Name.ToString & ": Save_tbl_COMPANY_INFO")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay raised only while the error message box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace,
               MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = False Then

        Else

        End If
    End Sub

    Private Sub chkEnableSecurity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableSecurity.CheckedChanged

        ' Changes to the checkbox made in code during load are ignored, so ActivationChange runs
        ' only for a user action.
        If SubFormLoading = True Then Exit Sub
        ActivationChange()
    End Sub

    Private Sub Security_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Setting the loading flag on close makes the guarded handlers ignore events raised while
        ' the form is torn down.
        SubFormLoading = True
    End Sub

    Private Sub btnResetAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAdmin.Click
        CreateAdmin(True, True)
    End Sub

    Private Sub lnkViewSecLog_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkViewSecLog.LinkClicked
        Try
            ' The old copy is deleted first because File.Copy without the overwrite flag throws
            ' when the target already exists.
            If File.Exists(CurDir.ToString & "\SecLog.txt") Then File.Delete((CurDir.ToString & "\SecLog.txt"))
            If File.Exists(CurDir.ToString & "\sel.txt") Then
                ' The viewer is given a copy, so sel.txt in the current directory is never opened
                ' directly.
                File.Copy((CurDir.ToString & "\sel.txt"), CurDir.ToString & "\SecLog.txt")
                ' Opens the copy with whatever program the shell associates with .txt files.
                Process.Start((CurDir.ToString & "\SecLog.txt"))
            Else
                ProcessingPause = True
                MsgBox("Security File Could NOT be Found!", MsgBoxStyle.Exclamation, "View Security Log File")
                ProcessingPause = False
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": ViewSecLogFile")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    Private Sub lvwViewUsers_DoubleClick(sender As Object, e As EventArgs) Handles lvwViewUsers.DoubleClick
        ' Nothing is edited without a selection; with several rows selected, only the first one is
        ' used.
        If lvwViewUsers.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", MsgBoxStyle.OkOnly, "No User Selected")
            ProcessingPause = False
            Exit Sub
        End If

        ' The selected row's text becomes the shared criteria that the edit dialog works from.
        SECSQLCriteria = lvwViewUsers.SelectedItems(0).Text
        AppendSB("EditExistingSecurity: " & Security_Alias & ": " & SECSQLCriteria)
        AppendSecurity("EditExistingSecurity: " & Security_Alias & ": " & SECSQLCriteria)
        LogGSB()
        ' The attempt is written to the security log buffer before the dialog opens, so it is
        ' recorded even if the edit is cancelled.
        GlobalSecSB.Append(Security_Alias & " is attempting to EDIT an existing security account. Their current Administrative access level is: " & Security_Security.ToString)
        GlobalSecSubject = "TA Security Log - Tow Administrator Security Change"
        ' Starts a background job with these fixed arguments, using the subject and message set
        ' just above.
        Dim t As New ClassResourceThreads(19, "SECURITY", #1/1/1901#)
        t.Start()
        t = Nothing
        Dim frm As New SecurityEdit

        ' Modal, so the list is refilled only after the edit dialog closes.
        frm.ShowDialog(Me)
        FillListView()
        ' Cleared after the refill so the guarded handlers of this form respond to the user again.
        SubFormLoading = False
    End Sub

    Private Sub radAdvanced_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAdvanced.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' Loads the admin row by matching SECURITY_ALIAS against "ADMIN" passed through
        ' SecurityEncryptText three times, so stored aliases are compared in the same form.
        Load_tbl_SECURITY(" WHERE SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "'", 1)

        If radAdvanced.Checked Then
            lblSECAdvanced.Text = "True"
            Security_Advanced = True
            ' The checked state is passed first and its opposite second, so the log row records
            ' the change in both directions.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_ADVANCED", "TRUE", "FALSE", "tbl_SECURITY", Security_Alias)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_ADVANCED", "FALSE", "TRUE", "tbl_SECURITY", Security_Alias)
            lblSECAdvanced.Text = "False"
            Security_Advanced = False
        End If
        ' The log is saved before the security table, then SetAdvanced applies the new state to
        ' the form.
        Save_GDS_tbl_SECLOG()
        Save_tbl_SECURITY()
        If radAdvanced.Checked Then
            SetAdvanced(True)
        Else
            SetAdvanced(False)
        End If

    End Sub

    ''' <summary>
    ''' Empty: the Advanced setting is read only from radAdvanced, whose handler runs whenever its
    ''' checked state changes.
    ''' </summary>
    Private Sub radBasic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBasic.CheckedChanged

    End Sub

    Private Sub AUDbtnExecute_Click(sender As Object, e As EventArgs) Handles AUDbtnExecute.Click

        VerifySecLog()
        Dim stemp As String = ""
        ' With no search checkbox ticked, stemp stays empty and FillAuditListView gets no WHERE
        ' clause.
        If AUDchkSearchUser.Checked = True Or AUDchkSearchInvoice.Checked = True Or AUDchkSearchDate.Checked = True Then
            stemp &= " WHERE "
            ' The invoice box doubles as a command field; the two export keywords ignore the
            ' checkboxes and filter only by a range of SECLOG_DID day keys.
            Select Case AUDtxtSearchInvoice.Text
                Case "EXPORT ALL SINCE"
                    Dim sid As String = ""
                    Dim itempdid As Integer = 0
                    Dim ftempDID As String
                    Dim istdid, stempday, stempmonth, stempyear As String
                    Dim ieomday, sendday, sendmonth, sendyear As Integer
                    ' Counts calendar month boundaries from the chosen date to now; each loop pass
                    ' below adds one month of day keys.
                    Dim monthinterval As Integer = DateDiff(DateInterval.Month, AUDdtpSearchDate1.Value, Now)
                    stempday = DatePart(DateInterval.Day, AUDdtpSearchDate1.Value)
                    stempmonth = DatePart(DateInterval.Month, AUDdtpSearchDate1.Value)
                    stempyear = DatePart(DateInterval.Year, AUDdtpSearchDate1.Value)
                    If stempday < 10 Then stempday = "0" & stempday
                    If stempmonth < 10 Then stempmonth = "0" & stempmonth
                    ' Builds the first day key as yyyymmdd text with zero-padded day and month,
                    ' e.g. 5 March 2024 gives "20240305".
                    istdid = stempyear & stempmonth & stempday
                    Dim ftdid As String
                    Dim stempdayend, stempmonthend, stempyearend As String
                    stempdayend = DatePart(DateInterval.Day, Now)
                    stempmonthend = DatePart(DateInterval.Month, Now)
                    stempyearend = DatePart(DateInterval.Year, Now)
                    If stempdayend < 10 Then stempdayend = "0" & stempdayend
                    If stempmonthend < 10 Then stempmonthend = "0" & stempmonthend
                    ftdid = stempyearend & stempmonthend & stempdayend

                    ' Each pass lists the start day through the month end, then days 1 to the day
                    ' before the start day in the next month. From 15 Jan with now on 20 Mar, two
                    ' passes cover 15 Jan to 14 Mar.
                    Do Until itempdid >= monthinterval
                        sendday = stempday
                        sendmonth = EndOfMonthDay(stempmonth, stempyear)
                        Do While sendday <= sendmonth
                            If sid = "" Then

                                sid = "'" & istdid & "'"

                            Else

                                sid &= ", '" & istdid & "'"

                            End If

                            ' Adds 1 to the key's numeric value and stores it back as text, e.g.
                            ' "20240131" becomes "20240201" only through the month reset below,
                            ' never through this step.
                            istdid = istdid + 1


                            sendday = sendday + 1
                        Loop
                        If stempmonth = 12 Then
                            stempyear = CInt(stempyear) + 1
                            stempmonth = "01"
                        Else
                            stempmonth = CInt(stempmonth) + 1
                            If stempmonth < 10 Then stempmonth = "0" & stempmonth
                        End If
                        ' Moves the key to the first day of the next month; December rolls over to
                        ' January of the next year.
                        istdid = stempyear & stempmonth & "01"
                        sendday = 1
                        sendmonth = stempday
                        Do While sendday < sendmonth
                            If sid = "" Then

                                sid = "'" & istdid & "'"

                            Else

                                sid &= ", '" & istdid & "'"

                            End If

                            istdid = istdid + 1


                            sendday = sendday + 1
                        Loop
                        itempdid = itempdid + 1
                    Loop

                    ' The final loop adds days from the start day to today's day, e.g. 15 to 20
                    ' March in the example above; if today's day is earlier, it adds nothing.
                    sendday = stempday

                    sendmonth = DatePart(DateInterval.Day, Now)
                    'Modifies the current month loop
                    Do While sendday <= sendmonth
                        If sid = "" Then

                            sid = "'" & istdid & "'"

                        Else

                            sid &= ", '" & istdid & "'"

                        End If

                        istdid = istdid + 1


                        sendday = sendday + 1
                    Loop

                    ' The clause is SECLOG_DID IN ('20240115', '20240116', ...), one quoted key
                    ' per day.
                    stemp &= "(SECLOG_DID" & " IN " & "(" & sid & "))"


                Case "EXPORT ONE MONTH"
                    Dim sid As String = ""

                    Dim ftempDID As String
                    Dim istdid, stempday, stempmonth, stempyear As String
                    Dim ieomday, sendday, sendmonth, sendyear As Integer
                    stempday = DatePart(DateInterval.Day, AUDdtpSearchDate1.Value)
                    stempmonth = DatePart(DateInterval.Month, AUDdtpSearchDate1.Value)
                    stempyear = DatePart(DateInterval.Year, AUDdtpSearchDate1.Value)
                    If stempday < 10 Then stempday = "0" & stempday
                    If stempmonth < 10 Then stempmonth = "0" & stempmonth
                    istdid = stempyear & stempmonth & stempday
                    Dim ftdid As String
                    Dim stempdayend, stempmonthend, stempyearend As String
                    ' The end day is the same day one month later, found with DateAdd. From 31 Jan
                    ' that gives the last day of February.
                    stempdayend = DatePart(DateInterval.Day, DateAdd(DateInterval.Month, 1, AUDdtpSearchDate1.Value))
                    stempmonthend = DatePart(DateInterval.Month, DateAdd(DateInterval.Month, 1, AUDdtpSearchDate1.Value))
                    stempyearend = DatePart(DateInterval.Year, DateAdd(DateInterval.Month, 1, AUDdtpSearchDate1.Value))
                    If stempdayend < 10 Then stempdayend = "0" & stempdayend
                    If stempmonthend < 10 Then stempmonthend = "0" & stempmonthend
                    ftdid = stempyearend & stempmonthend & stempdayend

                    sendday = stempday

                    sendmonth = EndOfMonthDay(stempmonth, stempyear)
                    'Modifies the current month loop
                    Do While sendday <= sendmonth
                        If sid = "" Then

                            sid = "'" & istdid & "'"

                        Else

                            sid &= ", '" & istdid & "'"

                        End If

                        istdid = istdid + 1


                        sendday = sendday + 1
                    Loop
                    ' The month of the start date is finished; the key now moves to the first of
                    ' the next month, rolling December into January.
                    If stempmonth = 12 Then
                        stempyear = CInt(stempyear) + 1
                        stempmonth = "01"
                    Else
                        stempmonth = CInt(stempmonth) + 1
                        If stempmonth < 10 Then stempmonth = "0" & stempmonth

                    End If
                    istdid = stempyear & stempmonth & "01"
                    sendday = 1
                    ' The second loop stops before this day, so 15 Jan gives 15 to 31 Jan plus 1
                    ' to 14 Feb.
                    sendmonth = stempdayend


                    Do While sendday < sendmonth
                        If sid = "" Then

                            sid = "'" & istdid & "'"

                        Else

                            sid &= ", '" & istdid & "'"

                        End If

                        istdid = istdid + 1


                        sendday = sendday + 1
                    Loop

                    stemp &= "(SECLOG_DID" & " IN " & "(" & sid & "))"

                ' Ordinary search: each ticked condition is joined with AND, and single quotes in
                ' user text are doubled so they stay inside the SQL literal.
                Case Else
                    If AUDchkSearchUser.Checked = True Then
                        stemp &= "(SECLOG_ALIAS = '" & Replace(AUDcboSearchUser.Text, "'", "''") & "')"
                    End If

                    If AUDchkSearchInvoice.Checked = True Then

                        If AUDchkSearchUser.Checked = True Then
                            stemp &= " AND "
                        End If
                        stemp &= "(SECLOG_ROWID = '" & Replace(AUDtxtSearchInvoice.Text, "'", "''") & "')"
                    End If
                    If AUDchkSearchDate.Checked = True Then
                        If AUDchkSearchUser.Checked = True Or AUDchkSearchInvoice.Checked = True Then
                            stemp &= " AND "
                        End If
                        Dim stempday, stempmonth, stempyear, sdid As String

                        stempday = DatePart(DateInterval.Day, AUDdtpSearchDate1.Value)
                        stempmonth = DatePart(DateInterval.Month, AUDdtpSearchDate1.Value)
                        stempyear = DatePart(DateInterval.Year, AUDdtpSearchDate1.Value)
                        If stempday < 10 Then stempday = "0" & stempday
                        If stempmonth < 10 Then stempmonth = "0" & stempmonth
                        ' A single day key in the same yyyymmdd form that the export cases use.
                        sdid = stempyear & stempmonth & stempday
                        stemp &= "(SECLOG_DID = '" & sdid & "')"
                    End If
            End Select

        Else

        End If
        ' Runs even when stemp is empty, so the list is always refilled after a search.
        FillAuditListView(stemp, False)

    End Sub

    Private Sub AUDchkSearchUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUDchkSearchUser.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' Each search checkbox enables only its own input. The invoice box has no such handler
        ' here, so it stays available for the export keywords.
        If AUDchkSearchUser.Checked = True Then
            AUDcboSearchUser.Enabled = True
        Else
            AUDcboSearchUser.Enabled = False
        End If

    End Sub

    Private Sub AUDchkSearchDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUDchkSearchDate.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If AUDchkSearchDate.Checked = True Then
            AUDdtpSearchDate1.Enabled = True
        Else
            AUDdtpSearchDate1.Enabled = False
        End If
    End Sub


End Class
