' Writes an audit row through GlobalAdd_tbl_SECLOG whenever the first name, last name or password
' text box, or one of the permission check boxes on this form, is edited. The text boxes work as
' event pairs: Enter stores the current text in the shared SecurityOldValue1, and Leave compares
' the text against it and logs only when they differ. The check boxes log on every CheckedChanged
' and take the old value to be the opposite of the new one. Every handler first returns when
' SubFormLoading or NoEvents is set. It then fills SecurityOldValue3 from txtAlias.Text, or from
' the literal UNKNOWN USER, if that field is still empty or holds that literal.
Partial Public Class SecurityEdit
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    ' CHANGE EVENT LOGIC STARTS HERE
    '-------------------------------------------------------------------------------

    Private Sub txtFirst_Leave(sender As Object, e As EventArgs) Handles txtFirst.Leave

        ' While either flag is set, the handler changes no state and writes nothing, so values
        ' placed in the controls under those flags never reach the log.
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        ' Works out the user name passed as the last log argument. It is recomputed only while it
        ' is empty or UNKNOWN USER, so once a real alias is stored these handlers never replace
        ' it. For example, with alias ABC typed before leaving txtFirst, SecurityOldValue3 becomes
        ' ABC, and a later change of txtAlias to XYZ is not picked up. A string that was never
        ' assigned also counts as empty here, because VB string equality treats Nothing as equal
        ' to "".
        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        ' SecurityNewValue is one field shared by all the text box handlers, so it only holds the
        ' value of the Leave currently running.
        SecurityNewValue = txtFirst.Text

        ' No row is written when the text matches the baseline held in SecurityOldValue1,
        ' including when the text was edited and then typed back to the same value.
        If SecurityOldValue1 = SecurityNewValue Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        'CURRENT ENTRY HAS CHANGED. LOG THE CHANGE
        '-------------------------------------------------------------------------------
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_FIRST", SecurityNewValue, SecurityOldValue1, "tbl_SECURITY", SecurityOldValue3)

    End Sub

    ''' <summary>
    ''' Records the last name as it stands on entry, which txtLast_Leave then uses as the old value.
    ''' </summary>
    Private Sub txtLast_Enter(sender As Object, e As EventArgs) Handles txtLast.Enter

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub

        ' SecurityOldValue1 is shared by all the text boxes, so each Enter overwrites it, and a
        ' Leave always compares against whatever the most recent Enter stored.
        SecurityOldValue1 = txtLast.Text

    End Sub

    ''' <summary>
    ''' Logs a last name change under the tag SECURITY_LAST, passing the new text before the old
    ''' text.
    ''' </summary>
    Private Sub txtLast_Leave(sender As Object, e As EventArgs) Handles txtLast.Leave

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        SecurityNewValue = txtLast.Text

        ' Example: entering the box with Smith and leaving with Smyth writes SECURITY_LAST with
        ' new Smyth and old Smith, while leaving with Smith still in the box returns here without
        ' a row.
        If SecurityOldValue1 = SecurityNewValue Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        'CURRENT ENTRY HAS CHANGED. LOG THE CHANGE
        '-------------------------------------------------------------------------------
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_LAST", SecurityNewValue, SecurityOldValue1, "tbl_SECURITY", SecurityOldValue3)

    End Sub

    ''' <summary>
    ''' Stores the password as it stands on entry, so txtPassword_Leave can tell whether it was
    ''' changed.
    ''' </summary>
    Private Sub txtPassword_Enter(sender As Object, e As EventArgs) Handles txtPassword.Enter

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub

        SecurityOldValue1 = txtPassword.Text

    End Sub

    Private Sub txtPassword_Leave(sender As Object, e As EventArgs) Handles txtPassword.Leave

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        SecurityNewValue = txtPassword.Text

        ' The comparison uses the real text, but the log call below passes the literal ENCRYPTED
        ' as both the new and the old value, so the row only records that a change happened and
        ' carries neither password.
        If SecurityOldValue1 = SecurityNewValue Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        'CURRENT ENTRY HAS CHANGED. LOG THE CHANGE
        '-------------------------------------------------------------------------------
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PASSWORD", "ENCRYPTED", "ENCRYPTED", "tbl_SECURITY", SecurityOldValue3)

    End Sub


    '-------------------------------------------------------------------------------
    'CHECK BOX Change Events
    '-------------------------------------------------------------------------------

    Private Sub chkConfigurationAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfigurationAdd.CheckedChanged

        ' The check box handlers keep the same guards and user resolution as the text boxes, but
        ' they have no Enter baseline to compare against.
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        ' Logs on every CheckedChanged with no comparison. Checking writes new TRUE and old FALSE,
        ' and unchecking writes new FALSE and old TRUE, so checking and then unchecking the box
        ' writes two rows, one for each flip.
        If chkConfigurationAdd.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chkConfigurationAdd, logged under SECURITY_CONFIGURATION_DELETE.
    ''' </summary>
    Private Sub chkConfigurationDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfigurationDelete.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        ' The TRUE/FALSE pair is derived only from the Checked state after the flip, never read
        ' from stored data.
        If chkConfigurationDelete.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Audits the configuration edit flag under SECURITY_CONFIGURATION_EDIT, writing one row per
    ''' toggle.
    ''' </summary>
    Private Sub chkConfigurationEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfigurationEdit.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkConfigurationEdit.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Dispatch add flag, tagged SECURITY_DISPATCH_ADD; the log call is the handler's only effect
    ''' beyond resolving SecurityOldValue3.
    ''' </summary>
    Private Sub chkDispatchAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkDispatchAdd.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkDispatchAdd.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Tagged SECURITY_DISPATCH_DELETE; the user argument is whatever SecurityOldValue3 resolves to
    ''' at the moment of the click.
    ''' </summary>
    Private Sub chkDispatchDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkDispatchDelete.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkDispatchDelete.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Tagged SECURITY_DISPATCH_EDIT, with the same new and old pairing taken from the current
    ''' Checked state.
    ''' </summary>
    Private Sub chkDispatchEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkDispatchEdit.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkDispatchEdit.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Single financial flag, logged under SECURITY_FINANCIAL; unlike the text boxes, there is no
    ''' check that the value differs from an earlier baseline.
    ''' </summary>
    Private Sub chkFinancial_CheckedChanged(sender As Object, e As EventArgs) Handles chkFinancial.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkFinancial.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_FINANCIAL", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_FINANCIAL", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Impound add flag, logged under SECURITY_IMPOUND_ADD with the shared guard and user logic.
    ''' </summary>
    Private Sub chkImpoundAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpoundAdd.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkImpoundAdd.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Impound delete flag, logged under SECURITY_IMPOUND_DELETE.
    ''' </summary>
    Private Sub chkImpoundDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpoundDelete.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkImpoundDelete.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Impound edit flag, logged under SECURITY_IMPOUND_EDIT.
    ''' </summary>
    Private Sub chkImpoundEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpoundEdit.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkImpoundEdit.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Print flag, logged under SECURITY_PRINT.
    ''' </summary>
    Private Sub chkPrint_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrint.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkPrint.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PRINT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PRINT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' The tag SECURITY_SECURITY covers the check box for the security permission itself, which is
    ''' logged the same way as the other flags.
    ''' </summary>
    Private Sub chkSecurity_CheckedChanged(sender As Object, e As EventArgs) Handles chkSecurity.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkSecurity.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_SECURITY", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_SECURITY", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Transport add flag, logged under SECURITY_TRANSPORT_ADD.
    ''' </summary>
    Private Sub chkTransportAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransportAdd.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkTransportAdd.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Transport delete flag, logged under SECURITY_TRANSPORT_DELETE.
    ''' </summary>
    Private Sub chkTransportDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransportDelete.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        If chkTransportDelete.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub
    ''' <summary>
    ''' Transport edit flag, logged under SECURITY_TRANSPORT_EDIT.
    ''' </summary>
    Private Sub chkTransportEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransportEdit.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub


        If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
            If txtAlias.Text = "" Then
                SecurityOldValue3 = "UNKNOWN USER"
            Else
                SecurityOldValue3 = txtAlias.Text
            End If
        End If

        ' Now.ToString formats the timestamp with the current culture, so the text form of the
        ' time in each row depends on the regional settings of the machine running the form.
        If chkTransportEdit.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
        End If
    End Sub

    '----------------------------------------------------------------------------------------------------------------------------
    ' CHANGE EVENT LOGIC ENDS HERE 
    '----------------------------------------------------------------------------------------------------------------------------

End Class
