''' <summary>
''' Checks an alias and password against tbl_SECURITY (both stored encrypted). Three uses:
''' the logon at start (the user's rights go to the Security_ globals), LogonAlias "VERIFY:n"
''' (a user of level n or higher confirms an action; LogonAlias becomes that alias) and
''' SecCredVerifyType "IMPOUND_DELETE" (a user with that right confirms). SecCredVerified tells
''' the caller the outcome.
''' </summary>
Public Partial Class SecurityLogonScreen

    Private Sub SecurityLogonScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SecCredVerified = False
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        If LogonAlias IsNot Nothing AndAlso LogonAlias.StartsWith("VERIFY:") Then
            ' For example, LogonAlias "VERIFY:3" gives the title "Verify Security Credentials
            ' (Level 3)", because Substring(7) drops the seven characters of "VERIFY:".
            Me.Text = "Verify Security Credentials (Level " & LogonAlias.Substring(7) & ")"
        ElseIf SecCredVerifyType <> "" Then
            Me.Text = "Verify Security Credentials"
        End If
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            Dim rowUser As DataRow = Nothing
            ' Load_tbl_SECURITY returns 0 when no row matches or when the user stops waiting on a
            ' locked database, so rowUser stays Nothing and the attempt is treated as a failed
            ' logon.
            If Load_tbl_SECURITY(txtAlias.Text) > 0 Then rowUser = DS_tbl_SECURITY1.Tables("tbl_SECURITY").Rows(0)
            ' The typed password is compared with the stored value after three rounds of
            ' decryption, matching the three rounds of encryption used on the alias in the query.
            If rowUser Is Nothing OrElse txtPassword.Text <> SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(rowUser("SECURITY_PASSWORD").ToString))) Then
                AppendSecurity("Logon Failed: " & txtAlias.Text)
                ProcessingPause = True
                MsgBox("The alias or password is not correct.", MsgBoxStyle.OkOnly, Me.Text)
                ProcessingPause = False
                ' Only the password is cleared: the alias stays and the form stays open for
                ' another attempt.
                txtPassword.Text = ""
                Exit Sub
            End If

            Dim xLevel As String = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(rowUser("SECURITY_LEVEL").ToString)))
            If LogonAlias IsNot Nothing AndAlso LogonAlias.StartsWith("VERIFY:") Then
                ' Substring(7) is the required level. With "VERIFY:3", a stored level of "5"
                ' passes because 5 >= 3. A non-numeric level always fails.
                SecCredVerified = IsNumeric(xLevel) AndAlso Val(xLevel) >= Val(LogonAlias.Substring(7))
                If SecCredVerified Then LogonAlias = txtAlias.Text
            ElseIf SecCredVerifyType = "IMPOUND_DELETE" Then
                ' This right is compared with the text "True" as stored and is not decrypted.
                SecCredVerified = (rowUser("SECURITY_IMPOUND_DELETE").ToString = "True")
            Else
                ' An expired password must be changed first (the reset form sets LogonAlias to
                ' "FAIL" when it is cancelled).
                Dim xExpiration As String = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(rowUser("SECURITY_EXPIRATION").ToString)))
                ' An expiration that is empty or not a date never counts as expired.
                If IsDate(xExpiration) AndAlso CDate(xExpiration) < Now Then
                    ProcessingPause = True
                    MsgBox("Your password has expired, please enter a new password.", MsgBoxStyle.OkOnly, Me.Text)
                    ProcessingPause = False
                    ' The reset form receives the alias through LogonAlias, and LogonAlias is read
                    ' again once that dialog closes.
                    LogonAlias = txtAlias.Text
                    Using frmReset As New SecurityPasswordReset
                        frmReset.ShowDialog(Me)
                    End Using
                    ' Leaving here keeps SecCredVerified False and the logon form open, and no
                    ' rights are applied.
                    If LogonAlias = "FAIL" Then Exit Sub
                End If
                MainWindow.SetSecurityRights(rowUser)
                ' LogonAlias is read from Security_Alias only after SetSecurityRights has applied
                ' this row.
                LogonAlias = Security_Alias
                SecCredVerified = True
                AppendSB("Logon: " & Security_Alias)
                AppendSecurity("Logon: " & Security_Alias)
            End If
            ' Only a verified result closes the form. Otherwise it stays open so another alias can
            ' be tried.
            If SecCredVerified Then
                Me.Close()
            Else
                AppendSecurity("Insufficient Security Credentials: " & txtAlias.Text)
                ProcessingPause = True
                MsgBox("Sufficient security credentials could not be verified.", MsgBoxStyle.OkOnly, Me.Text)
                ProcessingPause = False
            End If
        Catch ex As Exception
            ' An unexpected error is logged and shown, and the form stays open with
            ' SecCredVerified unchanged.
            AppendSB(Me.Name.ToString & ": Logon")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            ProcessingPause = False
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The Closed handler runs after this and clears SecCredVerifyType.
        SecCredVerified = False
        Me.Close()
    End Sub

    Private Sub SecurityLogonScreen_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Clearing the type means the next showing of the form is an ordinary logon unless the
        ' caller sets the type again.
        SecCredVerifyType = ""
    End Sub

    ''' <summary>
    ''' Loads the row of one alias (stored encrypted), with the program's lock-retry loop.
    ''' </summary>
    Private Function Load_tbl_SECURITY(ByVal parAlias As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The "?" is positional, so the single parameter added below fills it.
                    DA_tbl_SECURITY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY WHERE (SECURITY_ALIAS = ?)"
                    DA_tbl_SECURITY.SelectCommand.Parameters.Clear()
                    ' The alias is encrypted three times so that it matches the stored form of
                    ' SECURITY_ALIAS.
                    DA_tbl_SECURITY.SelectCommand.Parameters.AddWithValue("SECURITY_ALIAS", SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(parAlias))))
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' The dataset is cleared so that Rows(0) can only hold this alias's row.
                    DS_tbl_SECURITY1.Clear()
                    DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five lock failures the user is asked whether to keep waiting. "No"
                        ' ends the loop as a failure. "Yes" resets the count to 0, which allows
                        ' five more retries.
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This waits while DBLockedPause stays True and then sets it back to
                            ' True for the next retry.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Any error that is not a lock ends the loop and is rethrown to the outer
                        ' Catch, which logs it. Because DBLockedProceed is False, the function
                        ' then returns 0.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, whether it succeeded or
                    ' failed.
                    OleDbConnection1.Close()
                End Try
            End While
            ' The shared lock flags are put back to their starting values for the next database
            ' call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_SECURITY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        ' The return value is the number of rows loaded, 0 or more, and it is 0 whenever the lock
        ' loop was abandoned.
        If DBLockedProceed Then
            Return DS_tbl_SECURITY1.Tables("tbl_SECURITY").Rows.Count
        Else
            Return 0
        End If
    End Function

End Class
