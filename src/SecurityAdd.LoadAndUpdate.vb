Imports System.Data.OleDb
Partial Public Class SecurityAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load handler. SubFormLoading is raised at the start and lowered only on the last line, so it
    ''' stays True if the company-info check closes the form early. In between, the handler fills
    ''' tbl_SECURITY, applies the current permission flags to the controls and requires exactly one
    ''' company record.
    ''' </summary>
    Private Sub SecurityAdd_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        SubFormLoading = True
        AppendSB(Security_Alias & ": " & Me.Text.ToString)
        AppendSecurity(Security_Alias & ": " & Me.Text.ToString)
        LogGSB()

        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        ' The WHERE clause matches SECURITY_ALIAS against a fixed literal, so Fill loads the
        ' table's schema plus only rows carrying that exact alias. NewUser appends to this table,
        ' and btnUpdate_Click compares the row count before and after that call.
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_SECURITY & " FROM tbl_SECURITY WHERE SECURITY_ALIAS = 'TALVETIAFOOBAR'"


        ' A failure while opening or filling is logged and shown, but Load carries on. The Finally
        ' block closes the connection whether or not Open succeeded.
        Try

            OleDbConnection1.Open()

            DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are raised before the modal box and cleared after it
            ' returns. The same bracket is used around every error box in this class.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally

            OleDbConnection1.Close()

        End Try

        SecurityOldValue3 = ""

        ' Controls are gated only when Security_Activate is True; otherwise every control keeps
        ' its designer state.
        If Security_Activate = True Then

            ' In advanced mode the six dispatch, impound and transport add/edit checkboxes are
            ' locked and gbxAdvanced is enabled. Otherwise only the group is disabled, and those
            ' checkboxes stay usable.
            If Security_Advanced = True Then
                chkDispatchAdd.Enabled = False
                chkDispatchEdit.Enabled = False
                chkImpoundAdd.Enabled = False
                chkImpoundEdit.Enabled = False
                chkTransportAdd.Enabled = False
                chkTransportEdit.Enabled = False
                gbxAdvanced.Enabled = True
            Else
                gbxAdvanced.Enabled = False
            End If

            ' Without Security_Security, btnUpdate is disabled, so the form can only be cancelled.
            If Security_Security = False Then
                btnUpdate.Enabled = False
            End If

        End If

        ' LOAD DATA
        If Load_tbl_COMPANY_INFO(" WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "'") <> 1 Then
            ' Load_tbl_COMPANY_INFO returns the binding count, so any value but 1 aborts the load.
            ' That covers zero rows after an error or a declined wait, and more than one match.
            ' CompanyName1 is passed through SQLStringPrepSQL before being placed inside the
            ' quotes.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Failed to Load Company Information")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("There was an error loading your Company Information, please try again or contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Load Company Info Error")
            SplashPause = False
            ProcessingPause = False
            ' The pending edit on the tbl_SECURITY binding is cancelled before closing, so nothing
            ' half-entered survives.
            BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").CancelCurrentEdit()
            Me.Close()
            Exit Sub
        End If



        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Adds one row to the in-memory tbl_SECURITY from the lblSEC labels that NoNulls filled. By
    ''' then the alias, password, names and level already hold encrypted text. Nothing reaches the
    ''' database here; UpdateDataSet does that. An exception is only logged and shown, so the caller
    ''' detects failure by an unchanged row count.
    ''' </summary>
    Private Sub NewUser()

        Try

            With DS_tbl_SECURITY1.tbl_SECURITY

                ' The argument order must match the typed-dataset Addtbl_SECURITYRow signature: a
                ' leading True, the label texts, Security_Advanced, the level, and today's date
                ' run three times through SecurityEncryptText. Most columns are strings, so a
                ' swapped argument would be stored silently in the wrong column.
                .Addtbl_SECURITYRow(True, lblSECAlias.Text, lblSECConfigAdd.Text, lblSECConfigDelete.Text, lblSECConfigEdit.Text, lblSECDispatchAdd.Text, lblSECDispatchDelete.Text, lblSECDispatchEdit.Text, lblSECFinancial.Text, lblSECFirst.Text, lblSECImpoundAdd.Text, lblSECImpoundDelete.Text, lblSECImpoundEdit.Text, lblSECLast.Text, lblSECPassword.Text, lblSECPrint.Text, lblSECSecurity.Text, lblSECTransportAdd.Text, lblSECTransportDelete.Text, lblSECTransportEdit.Text, Security_Advanced, lblDataAdvancedLevel.Text, SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(Now.Date.ToString()))))

            End With

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": NewCharge")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the alias, password, first and last name textboxes in place with three passes of
    ''' SecurityEncryptText, then validates the level. Returns False when advanced security is on
    ''' and no level from 1 to 6 is set, after restoring the textboxes. Returns True when the level
    ''' is valid or defaulted, and False on any exception.
    ''' </summary>
    Private Function EncryptText() As Boolean

        Dim returnValue As Boolean = True

        Try

            txtAlias.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtAlias.Text)))
            txtPassword.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtPassword.Text)))
            txtFirst.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtFirst.Text)))
            txtLast.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtLast.Text)))

            Select Case lblDataAdvancedLevel.Text

                ' Only levels 1 through 6, given as text or as numbers, are encrypted as entered.
                Case "1", "2", "3", "4", "5", "6", 1, 2, 3, 4, 5, 6

                    lblDataAdvancedLevel.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(lblDataAdvancedLevel.Text)))

                Case Else

                    If Security_Advanced = True Then

                        ' The textboxes are hidden while they hold encrypted text, which keeps
                        ' ciphertext out of view while the message box is up. They are shown again
                        ' after decryption.
                        txtAlias.Visible = False
                        txtFirst.Visible = False
                        txtLast.Visible = False

                        returnValue = False

                        MsgBox("You are using Advanced Security settings. A Security Level is required", MsgBoxStyle.OkOnly, "Add New User")

                        ' Decryption reverses the three passes and restores the typed values, so
                        ' the user can pick a level and press Update again.
                        txtAlias.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtAlias.Text)))
                        txtPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtPassword.Text)))
                        txtFirst.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtFirst.Text)))
                        txtLast.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtLast.Text)))

                        txtAlias.Visible = True
                        txtFirst.Visible = True
                        txtLast.Visible = True

                    Else

                        ' Without advanced security, a blank or out-of-range level becomes "1"
                        ' before encryption. For example, an empty label becomes "1" and is then
                        ' encrypted, so the saved row always carries a level.
                        lblDataAdvancedLevel.Text = "1"

                        lblDataAdvancedLevel.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(lblDataAdvancedLevel.Text)))

                    End If

            End Select

        Catch ex As Exception

            returnValue = False

        End Try

        Return returnValue

    End Function

    ''' <summary>
    ''' Reverses EncryptText on the four textboxes and the level label. It must run only while all
    ''' five hold encrypted text, which btnUpdate_Click ensures by calling it only after EncryptText
    ''' returned True. On plain text it would apply SecurityDecryptText to values that were never
    ''' encrypted.
    ''' </summary>
    Private Sub DecryptText()

        txtAlias.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtAlias.Text)))
        txtPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtPassword.Text)))
        txtFirst.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtFirst.Text)))
        txtLast.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(txtLast.Text)))
        lblDataAdvancedLevel.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblDataAdvancedLevel.Text)))

    End Sub

    ''' <summary>
    ''' Copies the textbox values into the lblSEC labels and turns each checkbox into the string
    ''' "True" or "False", so every permission column receives a value. NoEvents is forced True for
    ''' the duration and restored to the caller's value at the end, so handlers that read NoEvents
    ''' see it raised. Returns False if any level-6 delete rule fired.
    ''' </summary>
    Private Function NoNulls() As Boolean

        Dim localNoEvents As Boolean = NoEvents

        NoEvents = True

        Dim returnValue As Boolean = True

        ' These copies are encrypted text, because btnUpdate_Click calls NoNulls only after
        ' EncryptText succeeded.
        lblSECAlias.Text = txtAlias.Text
        lblSECPassword.Text = txtPassword.Text
        lblSECFirst.Text = txtFirst.Text
        lblSECLast.Text = txtLast.Text

        If chkPrint.Checked = True Then
            lblSECPrint.Text = "True"
        Else
            lblSECPrint.Text = "False"
        End If
        If chkSecurity.Checked = True Then
            lblSECSecurity.Text = "True"
        Else
            lblSECSecurity.Text = "False"
        End If
        If chkFinancial.Checked = True Then
            lblSECFinancial.Text = "True"
        Else
            lblSECFinancial.Text = "False"
        End If
        If chkImpoundAdd.Checked = True Then
            lblSECImpoundAdd.Text = "True"
        Else
            lblSECImpoundAdd.Text = "False"
        End If

        If chkImpoundDelete.Checked = True Then

            lblSECImpoundDelete.Text = "True"

            ' For one specific company name, delete permission requires level 6. The level label
            ' is encrypted at this point, so "6" is encrypted the same three times and the
            ' ciphertexts are compared. A level of "4" encrypts to a different string and trips
            ' the rule. This relies on SecurityEncryptText giving the same output for the same
            ' input.
            If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then

                    txtAlias.Visible = False
                    txtFirst.Visible = False
                    txtLast.Visible = False

                    ' When the rule fires, this save is refused, and the checkbox and label are
                    ' cleared so a retry succeeds without that permission. The remaining checks
                    ' still run, so several delete permissions can be cleared in one pass.
                    returnValue = False

                    ProcessingPause = True
                    MsgBox("You cannot assign Impound Delete permission to anyone below Security Level 6. Clearing selection.", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False

                    chkImpoundDelete.Checked = False

                    lblSECImpoundDelete.Text = "False"

                    txtAlias.Visible = True
                    txtFirst.Visible = True
                    txtLast.Visible = True

                End If
            End If
        Else
            lblSECImpoundDelete.Text = "False"
        End If

        If chkImpoundEdit.Checked = True Then
            lblSECImpoundEdit.Text = "True"
        Else
            lblSECImpoundEdit.Text = "False"
        End If

        If chkTransportAdd.Checked = True Then
            lblSECTransportAdd.Text = "True"
        Else
            lblSECTransportAdd.Text = "False"
        End If

        If chkTransportDelete.Checked = True Then

            lblSECTransportDelete.Text = "True"


            ' The same level-6 rule, applied to transport delete.
            If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then

                If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then

                    txtAlias.Visible = False
                    txtFirst.Visible = False
                    txtLast.Visible = False

                    returnValue = False

                    ProcessingPause = True
                    MsgBox("You cannot assign Standard Tow Delete permission to anyone below Security Level 6. Clearing selection.", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False

                    chkTransportDelete.Checked = False

                    lblSECTransportDelete.Text = "False"

                    txtAlias.Visible = True
                    txtFirst.Visible = True
                    txtLast.Visible = True

                End If

            End If

        Else

            lblSECTransportDelete.Text = "False"

        End If


        If chkTransportEdit.Checked = True Then

            lblSECTransportEdit.Text = "True"


        Else

            lblSECTransportEdit.Text = "False"

        End If

        If chkDispatchAdd.Checked = True Then

            lblSECDispatchAdd.Text = "True"

        Else

            lblSECDispatchAdd.Text = "False"

        End If

        If chkDispatchDelete.Checked = True Then

            lblSECDispatchDelete.Text = "True"

            ' The same level-6 rule, applied to dispatch delete.
            If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then

                If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then

                    txtAlias.Visible = False
                    txtFirst.Visible = False
                    txtLast.Visible = False

                    returnValue = False

                    ProcessingPause = True
                    MsgBox("You cannot assign Dispatch Delete permission to anyone below Security Level 6. Clearing selection.", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False

                    chkDispatchDelete.Checked = False

                    lblSECDispatchDelete.Text = "False"

                    txtAlias.Visible = True
                    txtFirst.Visible = True
                    txtLast.Visible = True

                End If
            End If

        Else

            lblSECDispatchDelete.Text = "False"

        End If

        If chkDispatchEdit.Checked = True Then

            lblSECDispatchEdit.Text = "True"

        Else

            lblSECDispatchEdit.Text = "False"

        End If

        If chkConfigurationAdd.Checked = True Then

            lblSECConfigAdd.Text = "True"

        Else

            lblSECConfigAdd.Text = "False"

        End If

        If chkConfigurationDelete.Checked = True Then

            lblSECConfigDelete.Text = "True"

            ' The same level-6 rule, applied to configuration delete.
            If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then

                    txtAlias.Visible = False
                    txtFirst.Visible = False
                    txtLast.Visible = False

                    returnValue = False

                    ProcessingPause = True
                    MsgBox("You cannot assign Configuration Delete permission to anyone below Security Level 6. Clearing selection.", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False

                    chkConfigurationDelete.Checked = False

                    lblSECConfigDelete.Text = "False"

                    txtAlias.Visible = True
                    txtFirst.Visible = True
                    txtLast.Visible = True

                End If
            End If

        Else

            lblSECConfigDelete.Text = "False"

        End If

        If chkConfigurationEdit.Checked = True Then

            lblSECConfigEdit.Text = "True"

        Else

            lblSECConfigEdit.Text = "False"

        End If

        ' Restores the caller's NoEvents rather than forcing it False, so a caller that had
        ' already raised it keeps it raised.
        NoEvents = localNoEvents

        Return returnValue

    End Function

    ''' <summary>
    ''' Cancel calls Clear_tbl_SECLOG, drops any pending edit on the security binding and closes
    ''' without saving.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click

        Clear_tbl_SECLOG()

        Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").CancelCurrentEdit()

        Me.Close()

    End Sub

    ''' <summary>
    ''' The save flow validates the required fields, logs the attempt, encrypts, maps checkboxes to
    ''' labels, adds the row, saves the log and dataset, then closes. Every failure after encryption
    ''' decrypts the textboxes again, so the user sees the typed values and can retry.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As System.EventArgs) Handles btnUpdate.Click

        If txtAlias.Text = "" Then

            MsgBox("User Alias is Required", MsgBoxStyle.OkOnly, "No User Alias Entered")
            Exit Sub

        End If

        If txtPassword.Text = "" Then

            MsgBox("Password is Required", MsgBoxStyle.OkOnly, "No Password Entered")
            Exit Sub

        End If

        ' The comparison uses plain text because it runs before encryption; the confirm box is
        ' never encrypted.
        If txtPassword.Text <> txtConfirmPassword.Text Then

            MsgBox("Passwords Do Not Match", MsgBoxStyle.OkOnly, "Password Mismatch")
            Exit Sub

        End If

        AppendSB("SecurityAdd_btnUpdate: " & Security_Alias & ": " & txtAlias.Text)
        AppendSecurity("SecurityAdd_btnUpdate: " & Security_Alias & ": " & txtAlias.Text)
        LogGSB()

        Dim localContinue As Boolean = True

        ' NoEvents stays raised while the textboxes are rewritten with encrypted text and the
        ' checkboxes may be cleared.
        NoEvents = True

        localContinue = EncryptText()

        If localContinue = True Then

            localContinue = NoNulls()

            ' Only a NoNulls failure needs DecryptText here. When EncryptText returns False, it
            ' has either restored the textboxes itself or failed part way.
            If localContinue = False Then

                DecryptText()

            End If

        End If

        NoEvents = False

        If localContinue = True Then

            NoEvents = True

            ' NewUser swallows its own exceptions, so an unchanged row count is the only failure
            ' signal. For example, 0 rows before and 1 after means the row was added; 0 and 0
            ' means it was not.
            Dim localRowCount As Integer = DS_tbl_SECURITY1.tbl_SECURITY.Rows.Count

            NewUser()

            NoEvents = False

            If DS_tbl_SECURITY1.tbl_SECURITY.Rows.Count = localRowCount Then

                NoEvents = True
                DecryptText()
                NoEvents = False
                Exit Sub

            End If

            Try

                ' The log is saved before the dataset. An exception in either call goes to the
                ' same Catch block.
                Save_tbl_SECLOG()

                UpdateDataSet()

            Catch ex As Exception

                ' A duplicate alias is recognised by the exception text of the SECURITY_ALIAS
                ' unique constraint. RejectChanges discards every uncommitted change in
                ' tbl_SECURITY, including the new row, before the fields are decrypted for another
                ' try.
                If ex.Message Like "*Column 'SECURITY_ALIAS' is constrained to be unique.*" Then

                    MsgBox("This Alias already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate User Alias")

                    DS_tbl_SECURITY1.tbl_SECURITY.RejectChanges()
                    NoEvents = True
                    DecryptText()
                    NoEvents = False
                    Exit Sub

                Else

                    AppendSB(Me.Name.ToString & ": Update")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False

                    ' Any other save error is rolled back the same way, after it has been logged
                    ' and shown.
                    DS_tbl_SECURITY1.tbl_SECURITY.RejectChanges()
                    NoEvents = True
                    DecryptText()
                    NoEvents = False
                    Exit Sub

                End If

            End Try

            ' The form closes only after both saves returned without an exception.
            Me.Close()

        End If

    End Sub


    ' LOAD COMPANY INFO DATA
    Private Function Load_tbl_COMPANY_INFO(ByVal parSQLWhereClause As String) As Integer

        ' Runs a SELECT on tbl_COMPANY_INFO with the caller's clause appended directly, so the
        ' clause must begin with a space, e.g. " WHERE ...". Failures that DBException classifies
        ' as locks are retried; other errors are logged, shown, and end the attempt. Returns the
        ' binding count of DS_tbl_COMPANY_INFO1.
        Dim intLoadRecordCount As Integer = 0

        Try

            ' These are shared lock flags. Setting DBLocked to True guarantees the loop runs at
            ' least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True

                Try

                    DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO" & parSQLWhereClause

                    ' A False from CheckDBConnection is turned into an exception, so it passes
                    ' through the same DBException classification as a real lock error.
                    If CheckDBConnection(True) = True Then

                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If

                        ' Clear runs before Fill so a retry does not add rows on top of an earlier
                        ' attempt, and the returned count reflects a single fetch.
                        DS_tbl_COMPANY_INFO1.Clear()

                        DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)

                    Else

                        Dim tempException As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")

                        Throw tempException

                    End If

                    ' Load Success

                    If DBLockedRetry > 0 Then

                        AppendSB("Lock Resolved, Access Success")

                    End If

                    ' Reaching this line means the fill succeeded, which ends the loop.
                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) = True Then

                        ' Database is Locked -or- Currently Updating

                        If DBLockedRetry >= 5 Then

                            ' After five lock retries the user is asked whether to keep waiting.
                            ' No ends the loop with DBLockedFail set. Yes resets the counter, so
                            ' the next retries are numbered 1 of 5 again. For example, failures
                            ' logged as retries 1 to 5 leave DBLockedRetry at 5, and the sixth
                            ' failure prompts.
                            AppendSB("Continue to Wait?")

                            ProcessingPause = True

                            ' Alert User
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then

                                AppendSB("No")

                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True

                            Else

                                AppendSB("Yes")

                            End If

                            ' Reset
                            DBLockedRetry = 0

                            ProcessingPause = False

                        End If

                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            ' Blocks while DBLockedPause is True and proceeds once it becomes
                            ' False, then sets it True again ahead of the next retry.
                            While DBLockedPause = True

                                ' WAIT

                            End While

                            DBLockedPause = True

                        End If

                    Else

                        ' A non-lock error is logged, ends the loop and is rethrown. The outer
                        ' Catch then logs it again and shows it to the user.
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

                    ' The connection is closed after every attempt, so each retry opens it afresh.
                    OleDbConnection1.Close()

                End Try

            End While

            ' The shared flags are reset for the next caller, but only when the loop exits
            ' normally. A rethrown error skips this reset.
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = False Then

            ' Database Unavailable

        Else

            ' Dataset Success

        End If

        ' The count is taken even after a failure. It is zero once Clear has run and the fill has
        ' not replaced the rows, and the caller treats any value but 1 as failure.
        intLoadRecordCount = Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count

        Return intLoadRecordCount

    End Function

End Class
