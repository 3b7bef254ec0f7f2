' Puts the account manager form into edit mode when a user edits a field, and runs its
' timer-driven fade in and fade out. It also reloads the billing list when the show-inactive
' option changes. The field handlers react only when SubFormLoading, NoEvents and InEdit are all
' False. Code that fills the fields sets one of those flags, so loading data does not look like a
' user edit. Timer2 uses GlobalBool to choose the fade direction and GlobalInt as its step
' counter. At the end of a fade-in it clears NoEvents and InEdit, and at the end of a fade-out it
' closes the form.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System
Imports System.Threading
Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' The three checks skip edits made while the form loads, while events are suppressed, or after
    ''' edit mode has already started. As a result, GoIntoEdit runs only on the first user change.
    ''' </summary>
    Private Sub CAMtxtBillingState_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtBillingState.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub
    Private Sub CAMtxtBillingZip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtBillingZip.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtAccountRep_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtAccountRep.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtDiscount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtDiscount.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtEmail.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtDropRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtDropRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtPickupRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtPickupRate.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtSPID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtSPID.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    GoIntoEdit()
                End If
            End If
        End If
    End Sub

    Private Sub CAMtxtAccountNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMtxtAccountNumber.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If InEdit = False Then
                    ' Setting this flag before GoIntoEdit marks that the account number was the
                    ' field being edited.
                    IsAccountNumber = True
                    GoIntoEdit()
                End If
            End If

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stops on its first tick, so TopMost is dropped only once.
        Timer1.Stop()
        TopMost = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' When GlobalBool is True the form fades in. Opacity is (GlobalInt - 10) / 10, so steps 11
        ' through 20 give 0.1 through 1.0.
        If GlobalBool = True Then

            ' A value of 9 is the finished state: the timer stops and field events are live again
            ' with no edit in progress.
            If GlobalInt = 9 Then
                Timer2.Stop()

                NoEvents = False
                InEdit = False
            ElseIf GlobalInt > 20 Then
                GlobalInt = 9
                LogGSB()
            ElseIf GlobalInt <= 10 Then
                GlobalInt = 9
                LogGSB()
            Else
                If GlobalInt > 10 Then
                    Opacity = (GlobalInt - 10) / 10
                    GlobalInt = GlobalInt + 1

                    ' GlobalInt is already incremented at this point, so 12 means the tick that
                    ' showed opacity 0.1. That is where the first tab gets selected.
                    If GlobalInt = 12 Then
                        TabControl1.SelectedIndex = 0
                    End If
                End If
            End If


        Else
            ' When GlobalBool is False the form fades out. Starting at 20, opacity goes 1.0, 0.9,
            ' and so on down to 0.1 at 11. The value then drops to 10, which is below 11, so the
            ' timer stops and the form closes.
            Opacity = (GlobalInt - 10) / 10
            GlobalInt = GlobalInt - 1
            If GlobalInt < 11 Then
                Timer2.Stop()
                Close()
            End If
        End If


    End Sub

    Private Sub CAMchkShowInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAMchkShowInactive.CheckedChanged

        Dim StrSQLInactive As New Text.StringBuilder

        StrSQLInactive.Insert(0, "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING")

        If CAMchkShowInactive.Checked = False Then
            ' The INACTIVE filter needs a boolean literal that fits the database type. SQL uses 0,
            ' while MDE and any other value use False.
            Select Case SQL_DatabaseType
                Case "MDE"
                    StrSQLInactive.Append(" WHERE (INACTIVE = False)")
                Case "SQL"
                    StrSQLInactive.Append(" WHERE (INACTIVE = 0)")
                Case Else
                    StrSQLInactive.Append(" WHERE (INACTIVE = False)")
            End Select

        End If


        StrSQLInactive.Append(" ORDER BY BILLING_NAME")

        OleDbSelectCommand1.CommandText = StrSQLInactive.ToString

        ' The reload runs with NoEvents True so the field handlers do not see refilled fields as
        ' user edits. The previous value is restored only if this handler was the one that set it.
        If NoEvents = True Then
            Call ReloadDataSet(True)
        Else
            NoEvents = True
            Call ReloadDataSet(True)
            NoEvents = False
        End If

        ' The combo box and list view are refreshed only when the reload sets DBLockedProceed.
        If DBLockedProceed = True Then
            Call ComboSelect()
            FillListView()
        End If
    End Sub

End Class
