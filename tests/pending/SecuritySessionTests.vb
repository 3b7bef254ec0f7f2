' Pending: under Mono this test (a part of ToolsJobTests, whose helpers Answer and WhenOpen it uses) stops at
' SecurityAdd's Update (the new user CLERK is saved, then nothing answers) since the busy dialog is shown by the window
' thread; it passed before that change. It goes back into ToolsJobTests once the cause is found.
Public Class SecuritySessionTests

    ' J49: Administration > Security: security is turned on (ADMIN made), a user is added with rights, logs
    ' on with them; a wrong password is refused.
    <Fact>
    Public Sub SecurityUserIsAddedAndLogsOn()
        Dim w As TowAdmin.MainWindow = Start()
        ' The company that the configuration (J37) made.
        TowAdmin.TowAdminCo.CompanyName1 = "TOOLS CO"
        Execute("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME) VALUES ('TOOLS CO')")
        Dim users, audited As Integer
        IO.File.Delete("AUDIT.csv")
        WhenOpen("Security", Sub(f)
                                  With CType(f, TowAdmin.Security)
                                      WhenOpen(Function(i) i.Text = "Create ADMIN Account", Sub(i)
                                                                    i.Controls.OfType(Of Windows.Forms.TextBox).First.Text = "adminpw"
                                                                    i.Controls.OfType(Of Windows.Forms.Button).First(Function(b) b.Text = "OK").PerformClick()
                                                                End Sub)
                                      .chkEnableSecurity.Checked = True
                                      WhenOpen("SecurityAdd", Sub(a)
                                                                   With CType(a, TowAdmin.SecurityAdd)
                                                                       .txtAlias.Text = "CLERK" : .txtFirst.Text = "Ann" : .txtLast.Text = "Lee"
                                                                       .txtPassword.Text = "clerkpw" : .txtConfirmPassword.Text = "clerkpw"
                                                                       .chkPrint.Checked = True : .chkImpoundAdd.Checked = True
                                                                   End With
                                                                   Answer(a, "btnUpdate_Click")
                                                               End Sub)
                                      Answer(f, "btnAdd_Click")
                                      WhenOpen("SecurityAdd", Sub(a)
                                                                   With CType(a, TowAdmin.SecurityAdd)
                                                                       .txtAlias.Text = "TEMP" : .txtFirst.Text = "Tim" : .txtLast.Text = "Ray"
                                                                       .txtPassword.Text = "temppw" : .txtConfirmPassword.Text = "temppw"
                                                                   End With
                                                                   Answer(a, "btnUpdate_Click")
                                                               End Sub)
                                      Answer(f, "btnAdd_Click")
                                      ' CLERK is given the right to delete impounds; TEMP is deleted.
                                      Dim handle As IntPtr = .lvwViewUsers.Handle
                                      .lvwViewUsers.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = "CLERK").Selected = True
                                      WhenOpen("SecurityEdit", Sub(ed)
                                                                    With CType(ed, TowAdmin.SecurityEdit)
                                                                        .txtConfirmPassword.Text = .txtPassword.Text
                                                                        .chkImpoundDelete.Checked = True
                                                                    End With
                                                                    Answer(ed, "btnUpdate_Click")
                                                                End Sub)
                                      Answer(f, "btnEdit_Click")
                                      .lvwViewUsers.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = "TEMP").Selected = True
                                      WhenOpen("SecurityDelete", Sub(d) Answer(d, "btnYes_Click"))
                                      Answer(f, "btnDelete_Click")
                                      users = .lvwViewUsers.Items.Count
                                      WhenOpen("SecurityPasswordRules", Sub(r)
                                                                             With CType(r, TowAdmin.SecurityPasswordRules)
                                                                                 For Each c As KeyValuePair(Of Windows.Forms.Control, String) In New Dictionary(Of Windows.Forms.Control, String) From {{.txtPasswordMinimum, "6"}, {.txtPasswordExpiration, "90"}, {.txtPasswordQTY, "3"}, {.txtPasswordReuseTime, "30"}}
                                                                                     c.Key.Text = c.Value
                                                                                     c.Key.DataBindings(0).WriteValue()
                                                                                 Next
                                                                                 .chkPasswordStrong.Checked = True
                                                                                 .chkPasswordStrong.DataBindings(0).WriteValue()
                                                                             End With
                                                                             Answer(r, "btnLogin_Click")
                                                                         End Sub)
                                      Answer(f, "SECbtnEditPasswordRules_Click")
                                      ' The audit log lists the changes and is exported.
                                      Answer(f, "AUDbtnExecute_Click")
                                      audited = .AUDlvwAuditData.Items.Count
                                      Answer(f, "AUDbtnExport_Click")
                                  End With
                                  f.Close()
                              End Sub)
        Answer(w.mnuDBSecurity, "PerformClick")
        Assert.Equal(2, users)
        Assert.True(audited > 0)
        Assert.Equal(audited + 1, IO.File.ReadAllLines("AUDIT.csv").Length)
        Dim enc As Func(Of String, String) = Function(s) TowAdmin.TowAdminGlobal.SecurityEncryptText(TowAdmin.TowAdminGlobal.SecurityEncryptText(TowAdmin.TowAdminGlobal.SecurityEncryptText(s)))
        Assert.Equal(True, CBool(Execute("SELECT SECURITY_ACTIVATE FROM tbl_SECURITY WHERE SECURITY_ALIAS = '" & enc("ADMIN") & "'")))

        ' A wrong password is refused; a new user's password has expired, and is changed at the first logon by
        ' the rules set above (a weak one is refused).
        Dim verified As New List(Of Boolean)
        For Each pwd As String In {"wrong", "clerkpw"}
            TowAdmin.TowAdminGlobal.LogonAlias = ""
            If pwd = "clerkpw" Then WhenOpen("SecurityPasswordReset", Sub(r)
                                                                          For Each pwdNew As String In {"clerkpw2", "Clerk#22"}
                                                                              With CType(r, TowAdmin.SecurityPasswordReset)
                                                                                  .txtOldPassword.Text = pwd : .txtNewPassword.Text = pwdNew : .txtConfirmPassword.Text = pwdNew
                                                                              End With
                                                                              If r.Visible Then Answer(r, "btnApply_Click")
                                                                          Next
                                                                      End Sub)
            WhenOpen("SecurityLogonScreen", Sub(f)
                                                With CType(f, TowAdmin.SecurityLogonScreen)
                                                    .txtAlias.Text = "CLERK" : .txtPassword.Text = pwd
                                                End With
                                                Answer(f, "btnLogin_Click")
                                                If f.Visible Then f.Close()
                                            End Sub)
            Using logon As New TowAdmin.SecurityLogonScreen
                logon.ShowDialog()
            End Using
            verified.Add(TowAdmin.TowAdminGlobal.SecCredVerified)
        Next
        Assert.Equal({False, True}, verified.ToArray)
        Assert.Contains(Shown, Function(m) m.Contains("Capital Letter Required"))
        Assert.Equal(1, CInt(Execute("SELECT COUNT(*) FROM tbl_PWD_HISTORY")))
        Assert.True(TowAdmin.TowAdminGlobal.Security_Print)
        Assert.True(TowAdmin.TowAdminGlobal.Security_Impound_Add)
        Assert.True(TowAdmin.TowAdminGlobal.Security_Impound_Delete)
        Assert.False(TowAdmin.TowAdminGlobal.Security_Configuration_Delete)
        w.MdiParent.Close()
    End Sub

End Class
