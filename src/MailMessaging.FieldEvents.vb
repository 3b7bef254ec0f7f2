' Keeps the messaging form's controls in step as the user edits: a colored live character count
' for the comments, enabling or disabling recipient and subject fields by paging mode, and copying
' the employee text number into the recipient box. The mode and recipient handlers do nothing
' while TowAdminGlobal.SubFormLoading is True, so values set during loading don't trigger them.
Imports System.Web
Imports System.Security.Permissions


Partial Public Class MailMessaging
    Inherits System.Windows.Forms.Form

    Private Sub txtComments_TextChanged(sender As Object, e As EventArgs) Handles txtComments.TextChanged
        lblCount.Text = txtComments.TextLength.ToString
        ' White up to 160 characters, yellow from 161 to 500, red above 500; for example, 300
        ' characters gives yellow.
        If txtComments.TextLength > 160 Then
            If txtComments.TextLength > 500 Then
                lblCount.BackColor = Color.Red
            Else
                lblCount.BackColor = Color.Yellow
            End If
        Else
            lblCount.BackColor = Color.White
        End If
    End Sub

    Private Sub radTALVETIAPaging_CheckedChanged(sender As Object, e As EventArgs) Handles radTALVETIAPaging.CheckedChanged
        If TowAdminGlobal.SubFormLoading = False Then
            ' Only the button becoming checked acts; the other radio button's handler sets the
            ' fields when this one unchecks.
            If radTALVETIAPaging.Checked Then
                cboRecipient.Enabled = True
                txtRecipient.Enabled = True
                txtSubject.Enabled = True
            End If
        End If
    End Sub

    Private Sub rad3rdPartyPaging_CheckedChanged(sender As Object, e As EventArgs) Handles rad3rdPartyPaging.CheckedChanged
        If TowAdminGlobal.SubFormLoading = False Then
            If rad3rdPartyPaging.Checked Then
                cboRecipient.Enabled = False
                txtRecipient.Enabled = False
                txtSubject.Enabled = False
            End If
        End If
    End Sub

    Private Sub lblDataEmployeeTextNumber_TextChanged(sender As Object, e As EventArgs) Handles lblDataEmployeeTextNumber.TextChanged
        If TowAdminGlobal.SubFormLoading = False Then
            txtRecipient.Text = lblDataEmployeeTextNumber.Text
        End If
    End Sub

    Private Sub cboRecipient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRecipient.SelectedIndexChanged
        If TowAdminGlobal.SubFormLoading = False Then
            ' Only the first entry resets the recipient to the employee number; other choices
            ' leave typed text alone.
            If cboRecipient.SelectedIndex = 0 Then
                If txtRecipient.Text <> lblDataEmployeeTextNumber.Text Then
                    txtRecipient.Text = lblDataEmployeeTextNumber.Text
                End If
            End If
        End If
    End Sub

    Private Sub TextMessaging_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    End Sub

End Class
