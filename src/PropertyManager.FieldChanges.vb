' Event handlers for the property form. Any edit to a bound field puts the form into edit mode
' through GoIntoEdit, unless SubFormLoading or NoEvents says the change came from code. The
' show-inactive checkbox rebuilds the tbl_PROPERTY query, then reloads the data set, the combo
' selection and the list view in that order, with NoEvents held True. Timer2 uses GlobalBool and
' GlobalInt as shared state to fade the form in or out.
Imports System.Text
Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

    Private Sub radClearCourt_CheckedChanged(sender As Object, e As EventArgs) Handles radClearCourt.CheckedChanged

        ' The court radio button works as a one-shot clear button. Setting Checked back to False
        ' at the end raises this event again, and that second pass does nothing because the
        ' Checked test fails.
        If SubFormLoading = True Then Return

        If radClearCourt.Checked = True Then
            ' Edit mode is entered before the court fields are cleared, so the clearing counts as
            ' part of the edit.
            If InEdit = False Then GoIntoEdit()
            cboCourtID.SelectedIndex = -1
            cboCourtID.Text = ""
            lblCourtFullName.Visible = False
            lblDataCourtID.Text = "."
            radClearCourt.Checked = False
        End If

    End Sub

    Private Sub PAMcboCompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMcboCompany.SelectedIndexChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        ' Copies the chosen company text to the label before entering edit mode. Both steps are
        ' skipped while the form is loading or events are suppressed.
        PAMlblCompany.Text = PAMcboCompany.Text
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtAccountNumber_TextChanged(sender As Object, e As EventArgs) Handles PAMtxtAccountNumber.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        ' If edit mode is already on, this returns before touching IsAccountNumber. The flag is
        ' therefore set only when an account number change is what starts the edit.
        If InEdit = True Then Return
        IsAccountNumber = True
        GoIntoEdit()
    End Sub

    ''' <summary>
    ''' Same guard order as every field handler below: ignore changes made while loading or with
    ''' NoEvents set, and otherwise enter edit mode once. The InEdit check stops GoIntoEdit from
    ''' running again on every keystroke.
    ''' </summary>
    Private Sub PAMtxtBaseRate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtBaseRate.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtComments_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtComments.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtContractType_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtContractType.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtDailyRate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtDailyRate.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtDescription_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtDescription.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtFax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtFax.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    ''' <summary>
    ''' The mailing, owner and street address fields each use the same guard. A new field needs a
    ''' handler like these, or typing in it will not put the form into edit mode.
    ''' </summary>
    Private Sub PAMtxtMailingAddress_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtMailingAddress.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtMailingCity_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtMailingCity.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtMailingState_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtMailingState.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtMailingZip_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtMailingZip.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtOwnerAddress_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtOwnerAddress.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtOwnerCity_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtOwnerCity.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtOwnerName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtOwnerName.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtOwnerPhone_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtOwnerPhone.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtOwnerState_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtOwnerState.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtOwnerZip_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtOwnerZip.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtPhone_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtPhone.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtPropertyName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtPropertyName.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtStreetAddress_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtStreetAddress.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtStreetCity_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtStreetCity.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtStreetState_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtStreetState.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMtxtStreetZip_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PAMtxtStreetZip.TextChanged
        If SubFormLoading = True Then Return
        If NoEvents = True Then Return
        If InEdit = False Then GoIntoEdit()
    End Sub

    Private Sub PAMchkShowInactive_CheckedChanged(sender As Object, e As EventArgs) Handles PAMchkShowInactive.CheckedChanged

        ' Insert at position 0 on the empty builder gives the same result as Append, so the SELECT
        ' clause always comes before the WHERE and ORDER BY text added next.
        Dim SelectString As New StringBuilder

        SelectString.Insert(0, "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY")

        ' Unchecked means only active properties are shown. The false literal depends on the
        ' database type: SQL Server compares the flag with 0, while MDE and any other value use
        ' the Access keyword False. Either way rows are sorted by name.
        If PAMchkShowInactive.Checked = False Then
            Select Case SQL_DatabaseType
                Case "MDE"
                    SelectString.Append(" WHERE (PROPERTY_INACTIVE = False) ORDER BY PROPERTY_NAME ASC")
                Case "SQL"
                    SelectString.Append(" WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_NAME ASC")
                Case Else 'Access
                    SelectString.Append(" WHERE (PROPERTY_INACTIVE = False) ORDER BY PROPERTY_NAME ASC")
            End Select
        Else
            ' Checked drops the filter entirely, so active and inactive rows both load, still
            ' sorted by name.
            SelectString.Append(" ORDER BY PROPERTY_NAME ASC")
        End If

        DA_tbl_PROPERTY.SelectCommand.CommandText = SelectString.ToString
        ' This pattern keeps the caller's NoEvents value. If it was already True it stays True.
        ' Otherwise it is raised only for the reload and cleared afterwards, so the field handlers
        ' above ignore the control changes the reload causes.
        If NoEvents = True Then
            ReloadDataSet(True)
        Else
            NoEvents = True
            ReloadDataSet(True)
            NoEvents = False
        End If
        ' When DBLockedProceed is False after the reload, the combo selection and list view are
        ' left as they were.
        If DBLockedProceed = False Then Return
        ' Same save-and-restore of NoEvents around ComboSelect, so reselecting the combo does not
        ' count as a user edit.
        If NoEvents = True Then
            ComboSelect()
        Else
            NoEvents = True
            ComboSelect()
            NoEvents = False
        End If
        FillListView()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Stopping first makes this a single-shot timer: it releases TopMost once and does not
        ' fire again until restarted.
        Timer1.Stop()
        Me.TopMost = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick

        ' GlobalBool True means fading in, with GlobalInt counting up from 11. The order of tests
        ' matters because 9 also satisfies the later <= 10 test.
        If GlobalBool = True Then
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
            ElseIf GlobalInt > 10 Then
                ' Opacity is (GlobalInt - 10) / 10. For example, 11 gives 0.1 and 20 gives 1.0.
                ' When the value becomes 12, right after the first visible step, the first tab is
                ' selected.
                Me.Opacity = (GlobalInt - 10) / 10
                GlobalInt += 1
                If GlobalInt = 12 Then TabControl1.SelectedIndex = 0
            End If
        Else
            ' Fading out counts down with the same formula. Starting at 20, opacity falls from 1.0
            ' to 0.1 at 11, then GlobalInt becomes 10 and the form closes.
            Me.Opacity = (GlobalInt - 10) / 10
            GlobalInt -= 1
            If GlobalInt < 11 Then
                Timer2.Stop()
                Me.Close()
            End If
        End If

    End Sub

End Class
