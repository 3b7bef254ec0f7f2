' Each handler in this part of the form writes one audit row through GlobalAdd_tbl_SECLOG whenever
' the user ticks or clears a permission checkbox. A handler first checks two shared flags,
' SubFormLoading and NoEvents, so it logs nothing while either is True. It then makes sure
' SecurityOldValue3 holds a name for the account being edited, falling back to txtAlias.Text or
' the literal "UNKNOWN USER". Finally it passes a permission key, the new and prior states as
' "TRUE"/"FALSE" strings, and the table name "tbl_SECURITY".
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class SecurityAdd
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Logs a change to the configuration-add permission; its body is the pattern every handler
    ''' below repeats, with only the checkbox and the key string changed.
    ''' </summary>
    Private Sub chkConfigurationAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfigurationAdd.CheckedChanged
        ' While SubFormLoading is True, setting Checked from code is not logged, so any code that
        ' fills these checkboxes must raise this flag or NoEvents first, or each assignment adds
        ' an audit row.
        If SubFormLoading = False Then
            ' NoEvents is a second, independent mute; both flags must be False for a row to be
            ' written.
            If NoEvents = False Then
                ' The name is only filled when it is blank or still the placeholder; once it holds
                ' a real alias, later handlers keep that value even if txtAlias.Text changes
                ' afterwards.
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        ' For example, with SecurityOldValue3 = "" and txtAlias.Text = "ABC", the
                        ' row is logged against "ABC"; with both blank it is logged against
                        ' "UNKNOWN USER".
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' The two state strings are always opposites: checked gives "TRUE","FALSE" (state
                ' after the click, then before), cleared gives "FALSE","TRUE".
                If chkConfigurationAdd.Checked = True Then
                    ' Now.ToString formats the timestamp with the current culture, so the stored
                    ' text depends on the machine's regional settings.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the configuration-add handler, logged under the configuration-delete key.
    ''' </summary>
    Private Sub chkConfigurationDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfigurationDelete.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                ' Or evaluates both comparisons every time; since they are plain string tests, the
                ' result matches a short-circuit check.
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' When copying a handler, the key string must be changed in both branches, or the
                ' audit row names the wrong permission.
                If chkConfigurationDelete.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the configuration-edit permission, the third of the configuration
    ''' add/delete/edit trio.
    ''' </summary>
    Private Sub chkConfigurationEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfigurationEdit.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Checked is read after the change has happened, so it already holds the new
                ' state.
                If chkConfigurationEdit.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_CONFIGURATION_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Start of the dispatch trio; these handlers follow the same guard, name fallback and
    ''' TRUE/FALSE ordering.
    ''' </summary>
    Private Sub chkDispatchAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkDispatchAdd.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Logged under "SECURITY_DISPATCH_ADD"; the table argument stays "tbl_SECURITY"
                ' for every handler here.
                If chkDispatchAdd.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the dispatch-delete permission.
    ''' </summary>
    Private Sub chkDispatchDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkDispatchDelete.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Security_Alias is passed through unchanged as the first argument; nothing in
                ' these handlers sets or checks it.
                If chkDispatchDelete.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the dispatch-edit permission.
    ''' </summary>
    Private Sub chkDispatchEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkDispatchEdit.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' A tick followed by an untick writes two rows, "TRUE","FALSE" and then
                ' "FALSE","TRUE"; nothing here merges or skips repeated toggles.
                If chkDispatchEdit.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_DISPATCH_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Financial, print and security are single permissions with no add/edit/delete split, unlike
    ''' the configuration, dispatch, impound and transport groups.
    ''' </summary>
    Private Sub chkFinancial_CheckedChanged(sender As Object, e As EventArgs) Handles chkFinancial.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                ' The same name fallback runs here, so the first unguarded handler to fire,
                ' whichever it is, fixes the name used by every later row.
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Logged under "SECURITY_FINANCIAL".
                If chkFinancial.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_FINANCIAL", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_FINANCIAL", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Start of the impound trio, logged under the "SECURITY_IMPOUND_" keys.
    ''' </summary>
    Private Sub chkImpoundAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpoundAdd.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' The new state is read straight from the checkbox, so this row matches what the
                ' user sees on screen.
                If chkImpoundAdd.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the impound-delete permission.
    ''' </summary>
    Private Sub chkImpoundDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpoundDelete.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' The prior state is not read from storage; it is simply the opposite of the
                ' current Checked value.
                If chkImpoundDelete.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the impound-edit permission.
    ''' </summary>
    Private Sub chkImpoundEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpoundEdit.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Logged under "SECURITY_IMPOUND_EDIT"; the branch choice depends only on Checked.
                If chkImpoundEdit.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_IMPOUND_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the print permission, a single flag like financial and security.
    ''' </summary>
    Private Sub chkPrint_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrint.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Logged under "SECURITY_PRINT".
                If chkPrint.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PRINT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_PRINT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the security permission itself, under the key "SECURITY_SECURITY".
    ''' </summary>
    Private Sub chkSecurity_CheckedChanged(sender As Object, e As EventArgs) Handles chkSecurity.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' This key follows the "SECURITY_" prefix plus area-name pattern used by every key
                ' in this part of the form.
                If chkSecurity.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_SECURITY", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_SECURITY", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Start of the transport trio, the last add/delete/edit group.
    ''' </summary>
    Private Sub chkTransportAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransportAdd.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Logged under "SECURITY_TRANSPORT_ADD".
                If chkTransportAdd.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_ADD", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_ADD", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the transport-delete permission.
    ''' </summary>
    Private Sub chkTransportDelete_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransportDelete.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' As in every handler, the row is written only after both guards have passed and
                ' the name has been resolved.
                If chkTransportDelete.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_DELETE", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_DELETE", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    ''' <summary>
    ''' Logs a change to the transport-edit permission, the last checkbox handler.
    ''' </summary>
    Private Sub chkTransportEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransportEdit.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If SecurityOldValue3 = "UNKNOWN USER" Or SecurityOldValue3 = "" Then
                    If txtAlias.Text <> "" Then
                        SecurityOldValue3 = txtAlias.Text
                    Else
                        SecurityOldValue3 = "UNKNOWN USER"
                    End If
                End If


                ' Logged under "SECURITY_TRANSPORT_EDIT", with the same opposite-pair ordering of
                ' state strings.
                If chkTransportEdit.Checked = True Then
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_EDIT", "TRUE", "FALSE", "tbl_SECURITY", SecurityOldValue3)
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SECURITY_TRANSPORT_EDIT", "FALSE", "TRUE", "tbl_SECURITY", SecurityOldValue3)
                End If


            End If
        End If

    End Sub
    Private Sub btnResetPassword_Click(sender As Object, e As EventArgs) Handles btnResetPassword.Click

    End Sub
#End Region

End Class
