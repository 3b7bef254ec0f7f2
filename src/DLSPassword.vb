''' <summary>
''' Asks for the DMV service (Alletix) password before CA_DMV sends or tests orders. The password
''' is kept in DLinkPassword as the other DMV settings are stored (SecurityEncryptText three times,
''' which CA_DMV undoes); Cancel or a blank entry leaves DLinkPassword empty, and nothing is sent.
''' </summary>
Public Class DLSPassword

    Private Sub DLSPassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DLinkPassword = ""
        lblUserName.Text = "User: " & DLinkUserName
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPassword.Text = "" Then
            DLinkPassword = ""
        Else
            DLinkPassword = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(txtPassword.Text)))
        End If
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DLinkPassword = ""
        Close()
    End Sub

End Class
