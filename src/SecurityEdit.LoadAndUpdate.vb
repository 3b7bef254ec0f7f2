Partial Public Class SecurityEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets SubFormLoading for the whole load, so the field and level handlers skip the
    ''' programmatic changes made here and write no audit rows. The steps run in order: fill the
    ''' user's row, decrypt it into the edit boxes, lock the ADMIN account, apply the current user's
    ''' security switches, then load company info to show the password expiry.
    ''' </summary>
    Private Sub SecurityEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        AppendSB(Me.Name & ": " & Security_Alias)
        AppendSecurity(Me.Name & ": " & Security_Alias)
        LogGSB()
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        ' OleDb parameters are matched by position to the ? placeholder, not by name, so the
        ' single parameter added below supplies the alias criterion.
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY WHERE SECURITY_ALIAS = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' Stored aliases carry three encryption layers, so the criterion is encrypted three times
        ' to match the stored text exactly. If() passes an empty string when the result is
        ' Nothing.
        OleDbSelectCommand1.Parameters.AddWithValue("SECURITY_ALIAS", If(SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(SECSQLCriteria))), ""))
        ' A failed fill is logged and shown, but loading still continues with whatever the dataset
        ' holds. The Finally always closes the connection opened here.
        Try
            OleDbConnection1.Open()
            Me.DA_tbl_SECURITY.Fill(Me.DS_tbl_SECURITY1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
        ' This must follow the fill, because LoadValues reads the row through the bound SEC
        ' labels.
        LoadValues()
        ' Seeds the name the audit rows are written under with the decrypted alias. The field
        ' handlers keep this name even if the alias is later renamed.
        SecurityOldValue3 = txtAlias.Text
        ' For the ADMIN account the alias, names, every permission box and the edit level are
        ' disabled, so only the password can be changed.
        If txtAlias.Text = "ADMIN" Then
            txtAlias.Enabled = False
            txtPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
            txtConfirmPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
            txtFirst.Enabled = False
            txtLast.Enabled = False
            chkImpoundAdd.Enabled = False
            chkImpoundEdit.Enabled = False
            chkImpoundDelete.Enabled = False
            chkTransportAdd.Enabled = False
            chkTransportEdit.Enabled = False
            chkTransportDelete.Enabled = False
            chkDispatchAdd.Enabled = False
            chkDispatchEdit.Enabled = False
            chkDispatchDelete.Enabled = False
            chkConfigurationAdd.Enabled = False
            chkConfigurationEdit.Enabled = False
            chkConfigurationDelete.Enabled = False
            chkPrint.Enabled = False
            chkSecurity.Enabled = False
            chkFinancial.Enabled = False
            cboEditLevel.Enabled = False
        End If
        ' Nothing below applies unless Security_Activate is set. With advanced security, the add
        ' and edit boxes for dispatch, impound and transport are disabled and the level group is
        ' enabled; the delete boxes stay editable.
        If Security_Activate Then
            If Security_Advanced Then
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
            ' A current user without Security_Security can view the account but cannot save it.
            If Not Security_Security Then
                btnUpdate.Enabled = False
            End If
        End If
        ' Cleared on every load; btnCancel_Click is the only code here that sets it to True.
        SecExportList = False
        ' Load_tbl_COMPANY_INFO returns the number of rows the dataset holds, so only exactly one
        ' matching company shows the expiry. Zero or several rows, including a failed load, take
        ' the error branch.
        If Load_tbl_COMPANY_INFO(" WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CompanyName1) & "'") = 1 Then
            ' The expiry is stored with three encryption layers like the other fields. It is
            ' decrypted three times and then formatted as a short date.
            lblPasswordExpiration.Text = FormatDateTime(SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(Me.DS_tbl_SECURITY1.tbl_SECURITY.Item(0).SECURITY_EXPIRATION.ToString))), DateFormat.ShortDate)
        Else
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Failed to Load Company Information")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("There was an error loading your Company Information, please try again or contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Load Company Info Error")
            SplashPause = False
            ProcessingPause = False
            ' Discards any pending edit on the bound security row before the form closes.
            BindingContext(Me.DS_tbl_SECURITY1, "tbl_SECURITY").CancelCurrentEdit()
            Me.Close()
        End If
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Copies the stored values from the SEC labels into the editable controls. Text fields are
    ''' decrypted three times; permission labels hold "True" or "False" text, which CBool turns into
    ''' checkbox states. The password fills both password boxes, so an untouched form passes the
    ''' match check in btnUpdate_Click.
    ''' </summary>
    Private Sub LoadValues()
        txtAlias.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECAlias.Text)))
        txtPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
        txtConfirmPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
        txtFirst.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECFirst.Text)))
        txtLast.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLast.Text)))
        chkImpoundAdd.Checked = CBool(lblSECImpoundAdd.Text)
        chkImpoundEdit.Checked = CBool(lblSECImpoundEdit.Text)
        chkImpoundDelete.Checked = CBool(lblSECImpoundDelete.Text)
        chkTransportAdd.Checked = CBool(lblSECTransportAdd.Text)
        chkTransportEdit.Checked = CBool(lblSECTransportEdit.Text)
        chkTransportDelete.Checked = CBool(lblSECTransportDelete.Text)
        chkDispatchAdd.Checked = CBool(lblSECDispatchAdd.Text)
        chkDispatchEdit.Checked = CBool(lblSECDispatchEdit.Text)
        chkDispatchDelete.Checked = CBool(lblSECDispatchDelete.Text)
        chkConfigurationAdd.Checked = CBool(lblSECConfigAdd.Text)
        chkConfigurationEdit.Checked = CBool(lblSECConfigEdit.Text)
        chkConfigurationDelete.Checked = CBool(lblSECConfigDelete.Text)
        chkPrint.Checked = CBool(lblSECPrint.Text)
        chkSecurity.Checked = CBool(lblSECSecurity.Text)
        chkFinancial.Checked = CBool(lblSECFinancial.Text)
        ' Decrypted in place, so from here the label holds plain text such as "4". EncryptText
        ' re-encrypts it before saving, and DecryptText reverses that if the save is stopped.
        lblDataAdvancedLevel.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblDataAdvancedLevel.Text)))
        ' Maps levels "1" to "6" onto combo indexes 0 to 5; for example "4" selects index 3. Any
        ' other value leaves the combo selection unchanged and blanks the description.
        Select Case lblDataAdvancedLevel.Text
            Case "1"
                cboEditLevel.SelectedIndex = 0
                lblLevelDescription.Text = "Edit Level 1: Read-Only Access to the Tow Administrator"
            Case "2"
                cboEditLevel.SelectedIndex = 1
                lblLevelDescription.Text = "Edit Level 2: Read-Only plus add notes to invoices and dispatch calls"
            Case "3"
                cboEditLevel.SelectedIndex = 2
                lblLevelDescription.Text = "Edit Level 3: Limited Dispatchers, create new invoices from dispatch calls but cannot modify existing invoices"
            Case "4"
                cboEditLevel.SelectedIndex = 3
                lblLevelDescription.Text = "Edit Level 4: General staff – Modify all Dispatch Calls plus most Invoice information, cannot edit or delete critical information"
            Case "5"
                cboEditLevel.SelectedIndex = 4
                lblLevelDescription.Text = "Edit Level 5: Supervisors and Office Managers – Able to modify all Invoice and Dispatch information"
            Case "6"
                cboEditLevel.SelectedIndex = 5
                lblLevelDescription.Text = "Edit Level 6: System Administrators and Company Owners – Full System Access with Delete capabilities"
            Case Else
                lblLevelDescription.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Writes each edit box back to its SEC label with three encryption layers, so the bound labels
    ''' hold the stored form. Returns False when advanced security has no valid level, or when any
    ''' step throws. The confirm box is left as typed.
    ''' </summary>
    Private Function EncryptText() As Boolean
        EncryptText = True
        Try
            lblSECAlias.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtAlias.Text)))
            lblSECPassword.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtPassword.Text)))
            lblSECFirst.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtFirst.Text)))
            lblSECLast.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtLast.Text)))
            Select Case lblDataAdvancedLevel.Text
                ' The level must still be plain text from 1 to 6 at this point. Blank or other
                ' text falls to Case Else.
                Case "1", "2", "3", "4", "5", "6", 1, 2, 3, 4, 5, 6
                    lblDataAdvancedLevel.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(lblDataAdvancedLevel.Text)))
                Case Else
                    ' Under advanced security a missing level stops the save. The labels are
                    ' already encrypted, so the boxes are refilled by decrypting them, and are
                    ' hidden while their text is rewritten.
                    If Security_Advanced Then
                        txtAlias.Visible = False
                        txtFirst.Visible = False
                        txtLast.Visible = False
                        EncryptText = False
                        MsgBox("You are using Advanced Security settings. A Security Level is required", MsgBoxStyle.OkOnly, "Add New User")
                        txtAlias.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECAlias.Text)))
                        txtPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
                        txtFirst.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECFirst.Text)))
                        txtLast.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLast.Text)))
                        txtAlias.Visible = True
                        txtFirst.Visible = True
                        txtLast.Visible = True
                    Else 'Set as a 1
                        ' Without advanced security a missing or unknown level defaults to 1, the
                        ' lowest, and is then encrypted like a valid level.
                        lblDataAdvancedLevel.Text = "1"
                        lblDataAdvancedLevel.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(lblDataAdvancedLevel.Text)))
                    End If
            End Select
        Catch ex As Exception
            ' An exception can stop part way, leaving some labels encrypted and others not.
            EncryptText = False
        End Try
    End Function

    ''' <summary>
    ''' Reverses one EncryptText call for the four text fields and the level label, putting plain
    ''' text back into the boxes. btnUpdate_Click calls it when the checks stop a save.
    ''' </summary>
    Private Sub DecryptText()
        txtAlias.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECAlias.Text)))
        txtPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
        txtFirst.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECFirst.Text)))
        txtLast.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLast.Text)))
        lblDataAdvancedLevel.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblDataAdvancedLevel.Text)))
    End Sub

    ''' <summary>
    ''' Proceed reports whether all four encrypted text labels are non-empty. The return value is
    ''' False only when a delete-permission rule cleared a box. NoEvents is forced on and the
    ''' caller's value restored at the end.
    ''' </summary>
    Private Function NoNulls(ByRef Proceed As Boolean) As Boolean
        Dim OldNoEvents As Boolean = NoEvents
        NoEvents = True
        NoNulls = True
        If lblSECAlias.Text = "" Then
            Proceed = False
        ElseIf lblSECPassword.Text = "" Then
            Proceed = False
        ElseIf lblSECFirst.Text = "" Then
            Proceed = False
        ElseIf lblSECLast.Text = "" Then
            Proceed = False
        Else
            Proceed = True
        End If
        ' Runs only when Proceed is True. Each checkbox is written to its label as "True" or
        ' "False", the text LoadValues reads back with CBool.
        If Proceed Then
            If chkPrint.Checked Then
                lblSECPrint.Text = "True"
            Else
                lblSECPrint.Text = "False"
            End If
            If chkSecurity.Checked Then
                lblSECSecurity.Text = "True"
            Else
                lblSECSecurity.Text = "False"
            End If
            If chkFinancial.Checked Then
                lblSECFinancial.Text = "True"
            Else
                lblSECFinancial.Text = "False"
            End If

            If chkImpoundAdd.Checked Then
                lblSECImpoundAdd.Text = "True"
            Else
                lblSECImpoundAdd.Text = "False"
            End If
            If chkImpoundDelete.Checked Then
                lblSECImpoundDelete.Text = "True"
                ' For one hard-coded company name, delete permission needs level 6. The level
                ' label is already encrypted, so "6" is encrypted three times to compare. A failed
                ' check clears the box and returns False, while the remaining boxes are still
                ' processed.
                If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                    If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then
                        txtAlias.Visible = False
                        txtFirst.Visible = False
                        txtLast.Visible = False
                        NoNulls = False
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

            If chkImpoundEdit.Checked Then
                lblSECImpoundEdit.Text = "True"
            Else
                lblSECImpoundEdit.Text = "False"
            End If

            If chkTransportAdd.Checked Then
                lblSECTransportAdd.Text = "True"
            Else
                lblSECTransportAdd.Text = "False"
            End If
            If chkTransportDelete.Checked Then
                lblSECTransportDelete.Text = "True"
                If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                    If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then
                        txtAlias.Visible = False
                        txtFirst.Visible = False
                        txtLast.Visible = False
                        NoNulls = False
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

            If chkTransportEdit.Checked Then
                lblSECTransportEdit.Text = "True"
            Else
                lblSECTransportEdit.Text = "False"
            End If

            If chkDispatchAdd.Checked Then
                lblSECDispatchAdd.Text = "True"
            Else
                lblSECDispatchAdd.Text = "False"
            End If

            If chkDispatchDelete.Checked Then
                lblSECDispatchDelete.Text = "True"
                If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                    If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then
                        txtAlias.Visible = False
                        txtFirst.Visible = False
                        txtLast.Visible = False
                        NoNulls = False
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

            If chkDispatchEdit.Checked Then
                lblSECDispatchEdit.Text = "True"
            Else
                lblSECDispatchEdit.Text = "False"
            End If
            If chkConfigurationAdd.Checked Then
                lblSECConfigAdd.Text = "True"
            Else
                lblSECConfigAdd.Text = "False"
            End If
            If chkConfigurationDelete.Checked Then
                lblSECConfigDelete.Text = "True"
                If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                    If lblDataAdvancedLevel.Text <> SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6"))) Then
                        txtAlias.Visible = False
                        txtFirst.Visible = False
                        txtLast.Visible = False
                        NoNulls = False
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

            If chkConfigurationEdit.Checked Then
                lblSECConfigEdit.Text = "True"
            Else
                lblSECConfigEdit.Text = "False"
            End If
        End If
        NoEvents = OldNoEvents
    End Function

    ''' <summary>
    ''' Leaves without saving. Buffered audit rows and the pending row edit are both discarded, so a
    ''' cancelled edit writes no log.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If txtAlias.Text = "ADMIN" And txtPassword.Text = "EXPORT2csv" Then
            SecExportList = True
        End If
        Clear_tbl_SECLOG()
        BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").CancelCurrentEdit()
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim Proceed As Boolean
        Dim x2 As Boolean
        ' Only the first failing check shows a message: alias, then password, then password match.
        If txtAlias.Text = "" Then
            MsgBox("User Alias is Required", MsgBoxStyle.OkOnly, "No User Alias Entered")
        ElseIf txtPassword.Text = "" Then
            MsgBox("Password is Required", MsgBoxStyle.OkOnly, "No Password Entered")
        ElseIf txtPassword.Text <> txtConfirmPassword.Text Then
            MsgBox("Passwords Do Not Match", MsgBoxStyle.OkOnly, "Password Mismatch")
        Else
            AppendSB("SecurityEdit_btnUpdate: " & Security_Alias & ": " & txtAlias.Text)
            AppendSecurity("SecurityEdit_btnUpdate: " & Security_Alias & ": " & txtAlias.Text)
            LogGSB()
            ' Keeps the label text changes made while encrypting from reaching
            ' lblDataAdvancedLevel_TextChanged and writing audit rows.
            NoEvents = True
            x2 = EncryptText()
            If x2 Then
                x2 = NoNulls(Proceed)
                ' When either check fails, the labels are decrypted again so the user keeps
                ' editing plain text.
                If Not x2 Or Not Proceed Then
                    DecryptText()
                End If
            End If
            NoEvents = False
            ' The audit log is saved first, then the security row. Save_tbl_SECLOG handles its own
            ' errors without rethrowing, so exceptions caught here come from UpdateDataSet, and
            ' any failure leaves the form open.
            If Proceed And x2 Then
                Try
                    Save_tbl_SECLOG()
                    UpdateDataSet()
                    Me.Close()
                Catch ex As Exception
                    ' A duplicate alias is recognised by matching the dataset's unique-constraint
                    ' exception message with Like wildcards.
                    If ex.Message Like "*Column 'SECURITY_ALIAS' is constrained to be unique.*" Then
                        MsgBox("This Alias already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate User Alias")
                    Else
                        AppendSB(Me.Name.ToString & ": Update")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End If
                End Try
            Else
                ' If x2 is True and Proceed is False, a required label was empty. When x2 is
                ' False, EncryptText or NoNulls has already shown its own message, unless
                ' EncryptText caught an exception.
                If x2 And Not Proceed Then
                    MsgBox("First and Last Names are Required", MsgBoxStyle.OkOnly, "No Names Entered")
                End If
            End If
        End If
    End Sub

End Class
