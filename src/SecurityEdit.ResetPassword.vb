' Forces a password reset on the loaded account: it checks the alias and password entries, runs
' the EncryptText and NoNulls checks, and, if they pass, logs the old expiration, sets the stored
' expiration to today, saves the security and log data and closes the form.
Partial Public Class SecurityEdit

    Private Sub btnResetPassword_Click(sender As Object, e As EventArgs) Handles btnResetPassword.Click
        If MsgBox("This will DISCARD ALL other changes made to this User Account. Do you wish to proceed?", vbYesNo, "Force Password Reset") = vbYes Then
            If txtAlias.Text = "" Then
                MsgBox("User Alias is Required", vbOKOnly, "No User Alias Entered")
                Exit Sub
            End If

            If txtPassword.Text = "" Then
                MsgBox("Password is Required", vbOKOnly, "No Password Entered")
                Exit Sub
            End If

            If Not txtPassword.Text = txtConfirmPassword.Text Then
                MsgBox("Passwords Do Not Match", vbOKOnly, "Password Mismatch")
                Exit Sub
            End If

            ' NoEvents is set only around the encrypt, check and decrypt steps, and it is cleared
            ' before the early exit below.
            NoEvents = True
            Dim ENCRYPTED As Boolean = EncryptText()
            Dim HasNoNulls As Boolean
            ' If encryption fails or NoNulls reports a null, DecryptText runs and HasNoNulls stays
            ' False, so nothing is saved.
            If ENCRYPTED = True Then
                Call NoNulls(HasNoNulls)
                If HasNoNulls = False Then Call DecryptText()
            Else
                HasNoNulls = False
                Call DecryptText()
            End If
            NoEvents = False

            If HasNoNulls = False Then Exit Sub

            Dim strSecAlias = Security_Alias
            Dim dteSecLogAdded As Date
            dteSecLogAdded = Now
            ' Converting the time to a string and back drops sub-second precision.
            dteSecLogAdded = CDate(dteSecLogAdded.ToString)

            ' Stored fields are wrapped in three layers of encryption, so each is decrypted three
            ' times to log the old expiration in readable form.
            Call GlobalAdd_tbl_SECLOG(strSecAlias, dteSecLogAdded, "SECURITY_EXPIRATION", Now.Date.ToString, SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_EXPIRATION.ToString))), "tbl_SECURITY", SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_ALIAS))))

            DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_EXPIRATION = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(Now.Date.ToString)))

            Call Save_tbl_SECURITY()
            Call Save_GDS_tbl_SECLOG()

            Me.Close()

        End If ' user clicked yes to reset, discarding other changes

    End Sub

End Class
